' Loads numbered image files from a folder into admission records, and shows or prints stored
' images, using the shared OLE DB connection conSoft and the shared strQuery string. Insert walks
' a run of consecutive file numbers. For each one it reads the file into a byte array and writes
' it to the Photo or Signature column of the row whose admission number is built from that file
' number. Display reads the Logo blob for the id typed in txtType back into a Bitmap, and Print
' fills a data set for the same id before showing and printing a report form. Key handlers move
' focus through the path, file, count and type boxes, and Enter in the last box runs the insert.
Namespace PATH
Public Class frmInsertImage
    Dim rowcounter As Integer
    Dim mytable As DataTable
    Dim var As String
    Dim FirmId As String
    Dim dbSqlCommand As OleDb.OleDbCommand
    Dim flagInsert As Boolean = False

    Private reportdaStudent As OleDb.OleDbDataAdapter

    ''' <summary>
    ''' Photo is the default target column, and typing starts at the path box.
    ''' </summary>
    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        lblMsg.Text = ""
        Me.cboType.Text = "Photo"
        txtPath.Focus()

    End Sub
    
    Private Sub Insert()
        Dim i As Integer
        Dim ImageName As String
        Dim Path As String

        Dim iFrom As Integer
        Dim iTo As Integer

        ' The loop runs txtTo times, so txtTo acts as a count of files starting at the number in
        ' txtFileName; for example, start 15 with count 3 processes files 15, 16 and 17.
        iFrom = Val(txtFileName.Text)
        iTo = Val(txtTo.Text)

        Dim ss As String
        Dim ssw As String

        ss = Val(txtFileName.Text)
        ssw = Val(txtFileName.Text)

        ' A count of zero or a non-numeric count gives iTo 0, so the loop runs For 0 To -1 and
        ' nothing is written.
        For i = 0 To iTo - 1
            ' The admission number is the file number padded to seven digits with an A prefix, so
            ' 15 becomes A0000015. The path uses the unpadded number with txtType appended
            ' directly, so file 15 is read from txtPath & "15" & txtType.
            ss = Format(CInt(ssw), "0000000")
            ss = "A" & ss
            Path = txtPath.Text & ssw & txtType.Text

            ' Any combo text other than exactly "Photo" sends the image to the Signature column.
            If cboType.Text = "Photo" Then
                strQuery = "Update tblAdmissionMaster  set Photo= @Logo  where AdmNo='" & ss & "'"
            Else
                strQuery = "Update tblAdmissionMaster  set Signature= @Logo  where AdmNo='" & ss & "'"
            End If

            dbSqlCommand = New OleDb.OleDbCommand()

            dbSqlCommand.CommandText = strQuery
            dbSqlCommand.Connection = conSoft
            ' The file bytes are bound as a binary parameter, so the image data travels outside
            ' the SQL text.
            dbSqlCommand.Parameters.Add(New OleDb.OleDbParameter("@Logo", OleDb.OleDbType.VarBinary, Integer.MaxValue, "Logo"))

            Dim myFile As New System.IO.FileInfo(Path)

            Dim stream As New System.IO.FileStream( _
                Path, _
                IO.FileMode.Open)

            ' The array is sized from the file length on disk and filled by one Read. If a file
            ' cannot be opened, the exception ends the loop, but files handled before it stay
            ' written because each update executes on its own.
            Dim myData(0 To myFile.Length - 1) As Byte
            stream.Read(myData, 0, myFile.Length)
            stream.Close()


            dbSqlCommand.Parameters("@Logo").Value = myData

            dbSqlCommand.ExecuteNonQuery()
            ' Moves to the next file number; ssw stays a string and goes through CDbl and back.
            ssw = CDbl(ssw) + 1

        Next

    End Sub
    
    ''' <summary>
    ''' Unlike Insert, this joins the path, file name and type boxes with backslashes. It then adds
    ''' a Table1 row with fixed id 1 and name "1" through getSQLResult.
    ''' </summary>
    Private Sub InsertNew()
        Dim id As Integer = 1
        Dim name As String = "1"
        Dim myFile As New System.IO.FileInfo(txtPath.Text & "\" & txtFileName.Text & "\" & txtType.Text)
        Dim stream As New System.IO.FileStream(txtPath.Text & "\" & txtFileName.Text & "\" & txtType.Text, _
        System.IO.FileMode.Open)

        ' Read file into a byte array.

        Dim binaryData(0 To myFile.Length - 1) As Byte

        ' Read the file into the array.
        System.Diagnostics.Debug.WriteLine(stream.Read(binaryData, 0, myFile.Length))

        stream.Close()


        strQuery = "insert into Table1(Id,Name,Logo) values( '" & id & "','" & name & "', 'Array1' )"
        getSQLResult(strQuery, False)
    End Sub

    ''' <summary>
    ''' The id typed in txtType fills the single ? placeholder by position. If no row matches, the
    ''' method returns and the picture box keeps its image.
    ''' </summary>
    Private Sub Display()

        dbSqlCommand = New OleDb.OleDbCommand()

        dbSqlCommand.CommandText = "SELECT Logo FROM Table1 WHERE ID = ?"
        dbSqlCommand.Parameters.AddWithValue("@ID", txtType.Text)
        dbSqlCommand.Connection = conSoft

        Dim myReader As OleDb.OleDbDataReader

        Dim binaryData() As Byte
        Dim myBitmap As Bitmap
        Dim bytesRead As Long
        Dim myStream As System.IO.MemoryStream


        myReader = dbSqlCommand.ExecuteReader()
        If Not myReader.Read() Then
            myReader.Close()
            Exit Sub
        End If

        ' GetBytes with a Nothing buffer returns the field's total length, which sizes the array
        ' before the second call copies the data.
        bytesRead = myReader.GetBytes(0, 0, Nothing, 0, 0)
        ReDim binaryData(0 To bytesRead)
        myReader.GetBytes(0, 0, binaryData, 0, bytesRead)
        myReader.Close()


        myStream = New System.IO.MemoryStream(binaryData)


        ' The Bitmap decodes from the in-memory copy of the blob.
        myBitmap = New Bitmap(myStream)
        PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox11.Image = myBitmap

    End Sub

    Private Sub cmdInsert_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        Try
            Insert()
            lblMsg.Text = "Insert Successfully"
        Catch ex As Exception
            MsgBox(ex.Message)
        End Try
    End Sub


    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay.Click
        Display()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click
        Print()
    End Sub

    ''' <summary>
    ''' Queries Table1 for the id in txtType into a data set table named Query1, then refreshes,
    ''' shows and prints the viewer on a new frmReport; any error is shown in a message box.
    ''' </summary>
    Private Sub Print()
        Try
            Dim objrpt As frmReport

            objrpt = New frmReport

            Dim dsStudent As DataSet

            strQuery = "SELECT Table1.Id, Table1.Nameb, Table1.Imageb FROM Table1  where Id=?  "

            dsStudent = New DataSet
            reportdaStudent = New OleDb.OleDbDataAdapter(strQuery, conSoft)
            reportdaStudent.SelectCommand.Parameters.AddWithValue("@Id", txtType.Text)

            reportdaStudent.Fill(dsStudent, "Query1")

            reportdaStudent.Dispose()
            dsStudent.Dispose()

            objrpt.CRV1.RefreshReport()
            objrpt.Show()

            objrpt.CRV1.PrintReport()

        Catch ex As Exception
            MsgBox(ex.Message)
        End Try

    End Sub

    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        Me.Close()
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' In the key chain, Enter moves forward and Up moves back: path, file name, count, type.
    ''' </summary>
    Private Sub txtPath_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtPath.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtFileName.Focus()
        End If
    End Sub

    Private Sub txtFileName_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtFileName.KeyDown
        If e.KeyCode = Keys.Enter Then
            txtTo.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtPath.Focus()
        End If
    End Sub

    Private Sub txtTo_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtTo.KeyDown

        If e.KeyCode = Keys.Enter Then
            txtType.Focus()
        ElseIf e.KeyCode = Keys.Up Then
            txtFileName.Focus()
        End If
    End Sub

    Private Sub txtType_KeyDown(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyEventArgs) Handles txtType.KeyDown

        If e.KeyCode = Keys.Enter Then
            ' Enter in the last box runs the insert directly, passing the key arguments as the
            ' event arguments.
            cmdInsert_Click(Me, e)
        ElseIf e.KeyCode = Keys.Up Then
            txtTo.Focus()
        End If
    End Sub

    ''' <summary>
    ''' These handlers are wired to designer events and have empty bodies.
    ''' </summary>
    Private Sub PictureBox11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PictureBox11.Click

    End Sub

    Private Sub lblMsg_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lblMsg.Click

    End Sub

    Private Sub Label3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label3.Click

    End Sub

    Private Sub txtType_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtType.TextChanged

    End Sub

    Private Sub Label2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label2.Click

    End Sub

    Private Sub txtTo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtTo.TextChanged

    End Sub

    Private Sub txtFileName_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtFileName.TextChanged

    End Sub

    Private Sub Label1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Label1.Click

    End Sub

    Private Sub txtPath_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtPath.TextChanged

    End Sub
End Class
End Namespace
