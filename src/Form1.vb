' Stores JPEG files as binary Logo values in Table1 through the shared OleDb connection conSoft,
' and shows a stored one in a picture box. Loading the form sets dbname and calls
' StartingConnection1 before any command runs. The insert button reads a file's bytes into an
' array and passes them as a command parameter. The display button reads the Logo bytes back for
' the ID typed in txtSlNo and decodes them into a Bitmap.
Imports System.Data
Imports System.Data.OleDb
Imports System.Object
Imports System.IO
Imports System.Text

Namespace PATH
Public Class Form1

    Private rowcounter As Integer
    Private mytable As DataTable
    Private var As String
    Private FirmId As String
    ''' <summary>
    ''' Each method replaces this with a newly built command, so it holds only the most recent one.
    ''' </summary>
    Private dbSqlCommand As OleDbCommand
    Private flagInsert As Boolean = False
    Dim reportdaStudent As OleDbDataAdapter

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        dbname = "Soft1 1112"
        StartingConnection1()
    End Sub

    Private Sub Insert()
        strQuery = "Insert Table1  set Logo= @Logo "

        dbSqlCommand = New OleDbCommand()

        dbSqlCommand.CommandText = strQuery
        dbSqlCommand.Connection = conSoft

        dbSqlCommand.Parameters.Add(New OleDbParameter("@Logo", OleDbType.VarBinary, Integer.MaxValue, "Logo"))
        Dim finfo As System.IO.FileInfo = New System.IO.FileInfo(Application.StartupPath + "\Image\" + txtFileName.Text + ".jpg")
        Dim connStr As New System.IO.FileStream(Application.StartupPath + "\Image\" + txtFileName.Text + ".jpg", IO.FileMode.Open)
        ' VB array bounds are upper indexes, so a 2048-byte file gives indices 0 to 2047, exactly
        ' the file's length.
        Dim bytarr(finfo.Length - 1) As Byte
        connStr.Read(bytarr, 0, finfo.Length)
        connStr.Close()
        dbSqlCommand.Parameters("@Logo").Value = bytarr
        dbSqlCommand.ExecuteNonQuery()
        ' This write closes the shared connection afterwards, while InsertNew and Display leave it
        ' as they find it.
        conSoft.Close()
    End Sub

    Private Sub InsertNew()
        Dim NewId As Integer = 1

        Dim name As String = "1"

        Dim finfo As System.IO.FileInfo = New System.IO.FileInfo(txtPath.Text + txtFileName.Text + ".jpg")
        Dim connStr As New System.IO.FileStream(txtPath.Text + txtFileName.Text + ".jpg", IO.FileMode.Open)

        Dim bytarr(finfo.Length - 1) As Byte

        connStr.Read(bytarr, 0, finfo.Length)
        connStr.Close()



        ' Id and Name are fixed values here, and only the image goes in through the single ?
        ' placeholder. OleDb binds ? placeholders by position, so the name passed to AddWithValue
        ' does not decide the match.
        strQuery = "insert into Table1(Id,Name,Logo) values( '" & NewId & "','" & name & "', ? )"
        dbSqlCommand = New OleDbCommand(strQuery, conSoft)
        dbSqlCommand.Parameters.AddWithValue("?", bytarr)
        dbSqlCommand.ExecuteNonQuery()

    End Sub


    Private Sub Display()

        dbSqlCommand = New OleDbCommand()
        dbSqlCommand.CommandText = "SELECT Logo FROM Table1 WHERE ID = ?"
        ' OleDb ignores the name @ID and binds this value to the single ?. The text in txtSlNo is
        ' converted to Integer when the command runs.
        dbSqlCommand.Parameters.Add("@ID", OleDbType.Integer).Value = txtSlNo.Text
        dbSqlCommand.Connection = conSoft
        Dim allDataDr As OleDb.OleDbDataReader
        allDataDr = dbSqlCommand.ExecuteReader()
        allDataDr.Read()
        ''to get the length of the image field into a long variable
        Dim lngDataLenght As Long = allDataDr.GetBytes(0, 0, Nothing, 0, 0)
        '' byte array to hold the byte stream of the image
        Dim Buffer(lngDataLenght) As Byte

        '' this is what actually copies the bytestream of image to
        '' byte array Buffer   
        allDataDr.GetBytes(0, 0, Buffer, 0, lngDataLenght)
        ' The stream stays open because a Bitmap built from a stream reads from it for the image's
        ' lifetime.
        Dim MyStream As New MemoryStream(Buffer)
        Dim MyBitmap As Bitmap
        MyBitmap = New Bitmap(MyStream)
        PictureBox11.BackgroundImageLayout = ImageLayout.Stretch
        PictureBox11.Image = MyBitmap
    End Sub
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdInsert.Click
        InsertNew()
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdDisplay.Click
        Display()
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdPrint.Click

    End Sub
End Class
End Namespace
