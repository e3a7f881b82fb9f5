Namespace PATH.Tests
    Public Class SmokeTests
        <Fact>
        Public Sub MessageBoxesAreAnswered()
            OnUi(Sub() MsgBox("hello"))
            Assert.Contains("hello", Messages)
        End Sub
    End Class
End Namespace
