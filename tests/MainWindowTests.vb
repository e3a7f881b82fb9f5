Namespace PATH.Tests
    ''' <summary>The main window that the login opens: the company's year, its settings, its menu.</summary>
    Public Class MainWindowTests
        <Fact>
        Public Sub MainWindowTakesTheCompanysYearAndSettings()
            ' The control row is changed before the window is shown, because the assertions on the
            ' fast-track box and on ExitAlert expect the form to take these values as it opens.
            Dim company = IO.Path.Combine(NewDatabases(), "Soft1 1112.mdb")
            Exec(company, "update tblControl set ExitAlert = 'No', FastTrack = 'True'")
            OnUi(Sub()
                     Dim main = My.Forms.MDIForm
                     main.Show()
                     ' The two financial-year pickers are expected to carry the company's year
                     ' from its database. Only the today picker follows the clock.
                     Assert.Equal(New Date(2011, 4, 1), main.dtpFYear1.Value.Date)
                     Assert.Equal(New Date(2012, 3, 31), main.dtpFYear2.Value.Date)
                     Assert.Equal(Today, main.dtpToday.Value.Date)
                     ' Available is checked rather than Visible. A menu item's Visible reads false
                     ' whenever its owner is not on screen, while Available reports the item's own
                     ' setting.
                     Assert.False(main.mnuVATMaster.Available)
                     Assert.True(main.chkFastTrack.Checked)
                     main.Close()
                 End Sub)
            ' This is checked after the window has closed. The control table's exit setting is
            ' expected to have reached the shared ExitAlert value.
            Assert.Equal("No", ExitAlert)
        End Sub

        <Fact>
        Public Sub MenuOpensItsScreenAsAChildAndExitCloses()
            NewDatabases()
            OnUi(Sub()
                     Dim main = My.Forms.MDIForm
                     main.Show()
                     main.mnuBookSearch.PerformClick()
                     ' Single() fails when the click opened no child or more than one, so the
                     ' search screen must open exactly once.
                     Assert.IsType(Of frmBookSearch)(main.MdiChildren.Single())
                     Assert.True(main.MdiChildren.Single().Visible)
                     main.mnuExit.PerformClick()
                     Assert.False(main.Visible)
                 End Sub)
            Assert.Empty(Messages)
        End Sub
    End Class
End Namespace
