Imports System.Data.OleDb
Imports System.IO

Namespace PATH
Public Class frmRoomStatus


    Dim rowcounter As Integer
    ''' <summary>
    ''' i is a form field rather than a local and serves as the row counter in Load; RoomStatus does
    ''' not touch it.
    ''' </summary>
    Dim i As Integer, j As Integer, k As Integer
    Dim var As String
    ''' <summary>
    ''' Declared without New, this field holds Nothing until a command object is assigned to it, so
    ''' calling one of its members before then throws NullReferenceException.
    ''' </summary>
    Dim dbSqlCommand As OleDbCommand
    Dim flagInsert As Boolean = False
    Dim FullPaid As String
    Dim DuplicateValue As Decimal
    Dim Id As String, GroupId As String
    ''' <summary>
    ''' mytable1 holds the room list read at load time, one row per button filled.
    ''' </summary>
    Dim mytable1, mytable2, mytable3, mytable4, mytable5 As DataTable
    ''' <summary>
    ''' In VB.NET one As clause at the end of a comma list gives its type to every name before it.
    ''' All eleven of these fields are therefore String, and each starts as Nothing rather than as
    ''' empty text.
    ''' </summary>
    Dim BNo, RoomNo, Guest, Address, ADate, ATime, TotStay, RoomAmt, Food, Adv, Pay As String
    ''' <summary>
    ''' Fills the grid once when the form loads. RoomStatus never recolours a button that already
    ''' holds a room, so running the loop again would not refresh placed rooms. It would only fill
    ''' the remaining free buttons, repeating rooms.
    ''' </summary>
    Private Sub frmRoomStatus_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' If getSQLResult hands back Nothing instead of a table, reading Rows below throws
        ' NullReferenceException, and the Catch reports it like any other error with no room
        ' button shown. If RoomNo is a text column, the ORDER BY sorts by characters, so room 1000
        ' would come before room 201 and take the earlier button.
        Try

            ' Only rows in the Room group are shown. The ORDER BY on RoomNo decides which button
            ' each room gets, so adding or removing a room shifts every later room along by one
            ' slot.
            mytable1 = getSQLResult("Select RoomNo,Status from tblRoomMaster where Groupp='" & "Room" & "'" & " order by RoomNo", False)

            ' An empty result skips the loop and leaves every room button hidden.
            For i = 0 To mytable1.Rows.Count() - 1 Step 1

                ' Item(0) and Item(1) follow the order of the SELECT list, RoomNo then Status;
                ' reordering the query swaps number and status.
                Var1 = mytable1.Rows.Item(i).Item(0)
                ' RoomStatus tests Status against the exact strings CheckIn and CheckOut. A value
                ' that differs from them, for example by a trailing space, is treated like Ready
                ' and shown green.
                Var2 = mytable1.Rows.Item(i).Item(1)
                ' RoomStatus takes its input from Var1 and Var2 rather than from parameters, so
                ' both must be set before each call.
                RoomStatus()

            Next
        Catch
            ' Any failure shows its message and abandons the remaining rows; buttons already
            ' filled keep their rooms and colours.
            MsgBox(Err.Description)
        End Try

    End Sub
    ''' <summary>
    ''' Places one room on the next free button, with Var1 as the number and Var2 as the status.
    ''' Buttons are tried in the order 101-110, 201-210, 301-310. The designer lays these out as
    ''' three rows of ten, so rooms fill left to right and top to bottom. Rows sit at y = 25, 85 and
    ''' 145, and slot n sits at x = 160 + 55 × (n - 1); cmd203 is in the second row at x = 270. Any
    ''' row after the thirtieth falls through every test and is not shown.
    ''' </summary>
    Private Sub RoomStatus()

        ' "000" is the designer text of every room button and marks it as unused; the first button
        ' that still holds it takes the room. A room whose number is 000 would leave its button
        ' looking unused, so the next row would overwrite it.
        If cmd101.Text = "000" Then
            ' After load this Text is what the click handlers read back, both for RoomNoForBooking
            ' and inside the WHERE clause of their update. Whatever form the number takes here is
            ' what they pass on and match against tblRoomMaster.
            cmd101.Text = Var1
            ' Buttons start hidden and only a filled button is made visible, so the click handlers
            ' never receive a click from a button that still reads 000.
            cmd101.Visible = True
            ' CheckIn shows red, CheckOut shows yellow, and any other status, Ready included,
            ' shows LimeGreen. The click handlers read these exact colours back to decide what a
            ' click does, so a colour changed here must be changed there as well.
            If Var2 = "CheckIn" Then
                ' Red with white text marks a CheckIn room; the Red test in cmd101_Click then
                ' opens the booking form with RoomRequest left empty.
                cmd101.BackColor = System.Drawing.Color.Red : cmd101.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                ' Yellow is the one colour a click changes on this form: cmd101_Click turns it
                ' green and writes Ready to tblRoomMaster without opening the booking form.
                cmd101.BackColor = System.Drawing.Color.Yellow : cmd101.ForeColor = System.Drawing.Color.Black
            Else
                ' This fallback also catches empty or unexpected Status text, so such a room still
                ' appears, and a click on it opens a check-in like a Ready room.
                cmd101.BackColor = System.Drawing.Color.LimeGreen : cmd101.ForeColor = System.Drawing.Color.White
            End If
            ' Leaving after one button keeps each row to exactly one slot; without it the same
            ' room would fill every free button below.
            Exit Sub
        End If
        ' This block is reached only when cmd101 no longer reads 000, so on a first load it takes
        ' row index 1 of mytable1, the second room in RoomNo order.
        If cmd102.Text = "000" Then
            cmd102.Text = Var1
            ' Visible and the colours are set within this one call on the UI thread, so the button
            ' is already coloured when it is first painted.
            cmd102.Visible = True
            If Var2 = "CheckIn" Then
                cmd102.BackColor = System.Drawing.Color.Red : cmd102.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd102.BackColor = System.Drawing.Color.Yellow : cmd102.ForeColor = System.Drawing.Color.Black
            Else
                cmd102.BackColor = System.Drawing.Color.LimeGreen : cmd102.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd103 is tested only after cmd101 and cmd102 hold rooms, so on a first load it receives
        ' row index 2, the third room.
        If cmd103.Text = "000" Then
            cmd103.Text = Var1
            cmd103.Visible = True
            If Var2 = "CheckIn" Then
                cmd103.BackColor = System.Drawing.Color.Red : cmd103.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd103.BackColor = System.Drawing.Color.Yellow : cmd103.ForeColor = System.Drawing.Color.Black
            Else
                cmd103.BackColor = System.Drawing.Color.LimeGreen : cmd103.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' On a first load, button cmdRNN receives row index 10 × (R − 1) + NN − 1 of mytable1. For
        ' cmd104 that is 0 + 4 − 1 = 3, the fourth room.
        If cmd104.Text = "000" Then
            cmd104.Text = Var1
            cmd104.Visible = True
            If Var2 = "CheckIn" Then
                cmd104.BackColor = System.Drawing.Color.Red : cmd104.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd104.BackColor = System.Drawing.Color.Yellow : cmd104.ForeColor = System.Drawing.Color.Black
            Else
                cmd104.BackColor = System.Drawing.Color.LimeGreen : cmd104.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' By the same count cmd105 receives row index 4. With only four rooms in the Room group
        ' the loop ends before this block is reached, and cmd105 stays hidden.
        If cmd105.Text = "000" Then
            cmd105.Text = Var1
            cmd105.Visible = True
            If Var2 = "CheckIn" Then
                cmd105.BackColor = System.Drawing.Color.Red : cmd105.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd105.BackColor = System.Drawing.Color.Yellow : cmd105.ForeColor = System.Drawing.Color.Black
            Else
                cmd105.BackColor = System.Drawing.Color.LimeGreen : cmd105.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' A room's button depends only on how many rooms sort before it, not on its own number. If
        ' room 105 has five rooms ahead of it, it lands here on cmd106.
        If cmd106.Text = "000" Then
            cmd106.Text = Var1
            cmd106.Visible = True
            If Var2 = "CheckIn" Then
                cmd106.BackColor = System.Drawing.Color.Red : cmd106.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd106.BackColor = System.Drawing.Color.Yellow : cmd106.ForeColor = System.Drawing.Color.Black
            Else
                cmd106.BackColor = System.Drawing.Color.LimeGreen : cmd106.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd107 takes row index 6, the seventh room, so a room numbered 107 sits on cmd107 only
        ' when exactly six rooms sort before it.
        If cmd107.Text = "000" Then
            cmd107.Text = Var1
            cmd107.Visible = True
            If Var2 = "CheckIn" Then
                cmd107.BackColor = System.Drawing.Color.Red : cmd107.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd107.BackColor = System.Drawing.Color.Yellow : cmd107.ForeColor = System.Drawing.Color.Black
            Else
                cmd107.BackColor = System.Drawing.Color.LimeGreen : cmd107.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd108 takes row index 7. By this block the call has already compared seven buttons, and
        ' the count grows with each later slot, up to thirty comparisons for cmd310.
        If cmd108.Text = "000" Then
            cmd108.Text = Var1
            cmd108.Visible = True
            If Var2 = "CheckIn" Then
                cmd108.BackColor = System.Drawing.Color.Red : cmd108.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd108.BackColor = System.Drawing.Color.Yellow : cmd108.ForeColor = System.Drawing.Color.Black
            Else
                cmd108.BackColor = System.Drawing.Color.LimeGreen : cmd108.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd109 takes row index 8, the ninth room in RoomNo order.
        If cmd109.Text = "000" Then
            cmd109.Text = Var1
            cmd109.Visible = True
            If Var2 = "CheckIn" Then
                cmd109.BackColor = System.Drawing.Color.Red : cmd109.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd109.BackColor = System.Drawing.Color.Yellow : cmd109.ForeColor = System.Drawing.Color.Black
            Else
                cmd109.BackColor = System.Drawing.Color.LimeGreen : cmd109.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd110 takes row index 9, the last slot of the first row. With exactly ten rooms the
        ' load stops here, and the second and third rows stay hidden.
        If cmd110.Text = "000" Then
            cmd110.Text = Var1
            cmd110.Visible = True
            If Var2 = "CheckIn" Then
                cmd110.BackColor = System.Drawing.Color.Red : cmd110.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd110.BackColor = System.Drawing.Color.Yellow : cmd110.ForeColor = System.Drawing.Color.Black
            Else
                cmd110.BackColor = System.Drawing.Color.LimeGreen : cmd110.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If

        ' cmd201 to cmd210 form the second row at y = 85 and are filled only once the first row is
        ' full.
        If cmd201.Text = "000" Then
            ' This block runs for row index 10, the eleventh room. That is the first call in which
            ' all ten first-row buttons already hold rooms.
            cmd201.Text = Var1
            cmd201.Visible = True
            If Var2 = "CheckIn" Then
                cmd201.BackColor = System.Drawing.Color.Red : cmd201.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd201.BackColor = System.Drawing.Color.Yellow : cmd201.ForeColor = System.Drawing.Color.Black
            Else
                cmd201.BackColor = System.Drawing.Color.LimeGreen : cmd201.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd202 takes row index 11, the twelfth room in RoomNo order.
        If cmd202.Text = "000" Then
            cmd202.Text = Var1
            cmd202.Visible = True
            If Var2 = "CheckIn" Then
                cmd202.BackColor = System.Drawing.Color.Red : cmd202.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd202.BackColor = System.Drawing.Color.Yellow : cmd202.ForeColor = System.Drawing.Color.Black
            Else
                cmd202.BackColor = System.Drawing.Color.LimeGreen : cmd202.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd203 takes row index 12, since 10 × (2 − 1) + 3 − 1 = 12, so the thirteenth room in
        ' RoomNo order is the one shown here.
        If cmd203.Text = "000" Then
            cmd203.Text = Var1
            cmd203.Visible = True
            If Var2 = "CheckIn" Then
                cmd203.BackColor = System.Drawing.Color.Red : cmd203.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd203.BackColor = System.Drawing.Color.Yellow : cmd203.ForeColor = System.Drawing.Color.Black
            Else
                cmd203.BackColor = System.Drawing.Color.LimeGreen : cmd203.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd204 takes row index 13, the fourteenth room.
        If cmd204.Text = "000" Then
            cmd204.Text = Var1
            cmd204.Visible = True
            If Var2 = "CheckIn" Then
                cmd204.BackColor = System.Drawing.Color.Red : cmd204.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd204.BackColor = System.Drawing.Color.Yellow : cmd204.ForeColor = System.Drawing.Color.Black
            Else
                cmd204.BackColor = System.Drawing.Color.LimeGreen : cmd204.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd205 takes row index 14, the fifteenth room. With fifteen rooms the load ends here,
        ' and cmd206 to cmd310 stay hidden.
        If cmd205.Text = "000" Then
            cmd205.Text = Var1
            cmd205.Visible = True
            If Var2 = "CheckIn" Then
                cmd205.BackColor = System.Drawing.Color.Red : cmd205.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd205.BackColor = System.Drawing.Color.Yellow : cmd205.ForeColor = System.Drawing.Color.Black
            Else
                cmd205.BackColor = System.Drawing.Color.LimeGreen : cmd205.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd206 takes row index 15, the sixteenth room.
        If cmd206.Text = "000" Then
            cmd206.Text = Var1
            cmd206.Visible = True
            If Var2 = "CheckIn" Then
                cmd206.BackColor = System.Drawing.Color.Red : cmd206.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd206.BackColor = System.Drawing.Color.Yellow : cmd206.ForeColor = System.Drawing.Color.Black
            Else
                cmd206.BackColor = System.Drawing.Color.LimeGreen : cmd206.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd207 takes row index 16, the seventeenth room.
        If cmd207.Text = "000" Then
            cmd207.Text = Var1
            cmd207.Visible = True
            If Var2 = "CheckIn" Then
                cmd207.BackColor = System.Drawing.Color.Red : cmd207.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd207.BackColor = System.Drawing.Color.Yellow : cmd207.ForeColor = System.Drawing.Color.Black
            Else
                cmd207.BackColor = System.Drawing.Color.LimeGreen : cmd207.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd208 takes row index 17, the eighteenth room.
        If cmd208.Text = "000" Then
            cmd208.Text = Var1
            cmd208.Visible = True
            If Var2 = "CheckIn" Then
                cmd208.BackColor = System.Drawing.Color.Red : cmd208.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd208.BackColor = System.Drawing.Color.Yellow : cmd208.ForeColor = System.Drawing.Color.Black
            Else
                cmd208.BackColor = System.Drawing.Color.LimeGreen : cmd208.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd209 takes row index 18, the nineteenth room.
        If cmd209.Text = "000" Then
            cmd209.Text = Var1
            cmd209.Visible = True
            If Var2 = "CheckIn" Then
                cmd209.BackColor = System.Drawing.Color.Red : cmd209.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd209.BackColor = System.Drawing.Color.Yellow : cmd209.ForeColor = System.Drawing.Color.Black
            Else
                cmd209.BackColor = System.Drawing.Color.LimeGreen : cmd209.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd210 takes row index 19, the twentieth room, which completes the second row.
        If cmd210.Text = "000" Then
            cmd210.Text = Var1
            cmd210.Visible = True
            If Var2 = "CheckIn" Then
                cmd210.BackColor = System.Drawing.Color.Red : cmd210.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd210.BackColor = System.Drawing.Color.Yellow : cmd210.ForeColor = System.Drawing.Color.Black
            Else
                cmd210.BackColor = System.Drawing.Color.LimeGreen : cmd210.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd301 to cmd310 form the third row at y = 145; this is the last group, and rooms beyond
        ' it are not shown.
        If cmd301.Text = "000" Then
            ' This block runs for row index 20, the twenty-first room, once all twenty buttons of
            ' the first two rows hold rooms.
            cmd301.Text = Var1
            cmd301.Visible = True
            If Var2 = "CheckIn" Then
                cmd301.BackColor = System.Drawing.Color.Red : cmd301.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd301.BackColor = System.Drawing.Color.Yellow : cmd301.ForeColor = System.Drawing.Color.Black
            Else
                cmd301.BackColor = System.Drawing.Color.LimeGreen : cmd301.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd302 takes row index 21, the twenty-second room.
        If cmd302.Text = "000" Then
            cmd302.Text = Var1
            cmd302.Visible = True
            If Var2 = "CheckIn" Then
                cmd302.BackColor = System.Drawing.Color.Red : cmd302.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd302.BackColor = System.Drawing.Color.Yellow : cmd302.ForeColor = System.Drawing.Color.Black
            Else
                cmd302.BackColor = System.Drawing.Color.LimeGreen : cmd302.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd303 takes row index 22, since 10 × (3 − 1) + 3 − 1 = 22.
        If cmd303.Text = "000" Then
            cmd303.Text = Var1
            cmd303.Visible = True
            If Var2 = "CheckIn" Then
                cmd303.BackColor = System.Drawing.Color.Red : cmd303.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd303.BackColor = System.Drawing.Color.Yellow : cmd303.ForeColor = System.Drawing.Color.Black
            Else
                cmd303.BackColor = System.Drawing.Color.LimeGreen : cmd303.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd304 takes row index 23, the twenty-fourth room.
        If cmd304.Text = "000" Then
            cmd304.Text = Var1
            cmd304.Visible = True
            If Var2 = "CheckIn" Then
                cmd304.BackColor = System.Drawing.Color.Red : cmd304.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd304.BackColor = System.Drawing.Color.Yellow : cmd304.ForeColor = System.Drawing.Color.Black
            Else
                cmd304.BackColor = System.Drawing.Color.LimeGreen : cmd304.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd305 takes row index 24, the twenty-fifth room.
        If cmd305.Text = "000" Then
            cmd305.Text = Var1
            cmd305.Visible = True
            If Var2 = "CheckIn" Then
                cmd305.BackColor = System.Drawing.Color.Red : cmd305.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd305.BackColor = System.Drawing.Color.Yellow : cmd305.ForeColor = System.Drawing.Color.Black
            Else
                cmd305.BackColor = System.Drawing.Color.LimeGreen : cmd305.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd306 takes row index 25, the twenty-sixth room.
        If cmd306.Text = "000" Then
            cmd306.Text = Var1
            cmd306.Visible = True
            If Var2 = "CheckIn" Then
                cmd306.BackColor = System.Drawing.Color.Red : cmd306.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd306.BackColor = System.Drawing.Color.Yellow : cmd306.ForeColor = System.Drawing.Color.Black
            Else
                cmd306.BackColor = System.Drawing.Color.LimeGreen : cmd306.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd307 takes row index 26, the twenty-seventh room.
        If cmd307.Text = "000" Then
            cmd307.Text = Var1
            cmd307.Visible = True
            If Var2 = "CheckIn" Then
                cmd307.BackColor = System.Drawing.Color.Red : cmd307.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd307.BackColor = System.Drawing.Color.Yellow : cmd307.ForeColor = System.Drawing.Color.Black
            Else
                cmd307.BackColor = System.Drawing.Color.LimeGreen : cmd307.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd308 takes row index 27, the twenty-eighth room.
        If cmd308.Text = "000" Then
            cmd308.Text = Var1
            cmd308.Visible = True
            If Var2 = "CheckIn" Then
                cmd308.BackColor = System.Drawing.Color.Red : cmd308.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd308.BackColor = System.Drawing.Color.Yellow : cmd308.ForeColor = System.Drawing.Color.Black
            Else
                cmd308.BackColor = System.Drawing.Color.LimeGreen : cmd308.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd309 takes row index 28, the twenty-ninth room.
        If cmd309.Text = "000" Then
            cmd309.Text = Var1
            cmd309.Visible = True
            If Var2 = "CheckIn" Then
                cmd309.BackColor = System.Drawing.Color.Red : cmd309.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd309.BackColor = System.Drawing.Color.Yellow : cmd309.ForeColor = System.Drawing.Color.Black
            Else
                cmd309.BackColor = System.Drawing.Color.LimeGreen : cmd309.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If
        ' cmd310 takes row index 29, the thirtieth room. Once it is filled, each later call
        ' compares all thirty buttons, finds none reading 000 and returns without changing
        ' anything.
        If cmd310.Text = "000" Then
            cmd310.Text = Var1
            cmd310.Visible = True
            If Var2 = "CheckIn" Then
                cmd310.BackColor = System.Drawing.Color.Red : cmd310.ForeColor = System.Drawing.Color.White
            ElseIf Var2 = "CheckOut" Then
                cmd310.BackColor = System.Drawing.Color.Yellow : cmd310.ForeColor = System.Drawing.Color.Black
            Else
                cmd310.BackColor = System.Drawing.Color.LimeGreen : cmd310.ForeColor = System.Drawing.Color.White
            End If
            Exit Sub
        End If


    End Sub
    ''' <summary>
    ''' CancelButton points at cmdExit, so pressing Esc also runs this. Every button also carries
    ''' DialogResult.Cancel from the designer, which would close the form on any room click only if
    ''' it were shown with ShowDialog.
    ''' </summary>
    Private Sub cmdExit_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdExit.Click
        ' If the form was opened with Show, Close already disposes it and the Dispose call below
        ' adds nothing. If it was opened with ShowDialog, Close only hides it, and Dispose is what
        ' releases it.
        Me.Close()
        ' Dispose follows Close to release the form's controls, so nothing on the form may be used
        ' after this line.
        Me.Dispose()
    End Sub

    ''' <summary>
    ''' All thirty room handlers below repeat this logic for their own button, so a change to the
    ''' rules must be made in every one of them.
    ''' </summary>
    Private Sub cmd101_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd101.Click
        ' The room's state is held only in BackColor, which RoomStatus sets. Color equality also
        ' compares the known-colour name, so these tests match only the named colours Red, Yellow
        ' and LimeGreen, never an ARGB value of the same shade. The three Ifs are independent, and
        ' only the yellow branch changes the colour.
        If cmd101.BackColor = System.Drawing.Color.LimeGreen Then
            ' A ready room passes "CheckIn", while the occupied branch below passes an empty
            ' RoomRequest. Both set RoomNoForBooking from the button text, which holds the room
            ' number from tblRoomMaster rather than anything in the button's name.
            RoomRequest = "CheckIn"
            ' The number is read when the click happens, so it is the one RoomStatus put on this
            ' button during load, not one looked up again from tblRoomMaster.
            RoomNoForBooking = cmd101.Text
            ' RoomRequest and RoomNoForBooking are set before Show, so both are in place when
            ' frmRoomBooking1 opens as a child of MDIForm.
            frmRoomBooking1.MdiParent = MDIForm
            ' Show returns at once because the booking form is shown modelessly, so the Red and
            ' Yellow tests below run as soon as it has opened. Setting MdiParent above requires
            ' MDIForm to be an MDI container; otherwise WinForms throws ArgumentException.
            frmRoomBooking1.Show()
        End If
        If cmd101.BackColor = System.Drawing.Color.Red Then
            ' RoomRequest is shared, and the ready branch sets it to CheckIn, so it is cleared
            ' here explicitly to stop a value from an earlier click carrying over.
            RoomRequest = ""
            ' For an occupied room RoomNoForBooking still carries the number, so the booking form
            ' gets the room even though RoomRequest is empty.
            RoomNoForBooking = cmd101.Text
            frmRoomBooking1.MdiParent = MDIForm
            ' The same booking form opens for ready and occupied rooms; RoomRequest is the value
            ' that tells the two cases apart.
            frmRoomBooking1.Show()
        End If
        ' This block must stay last. It turns the button LimeGreen, and the tests above read
        ' BackColor again, so if it came first a single click would mark the room ready and also
        ' open a check-in. As it stands, the check-in opens on the next click.
        If cmd101.BackColor = System.Drawing.Color.Yellow Then
            ' White text goes with the green, as RoomStatus styles a ready room; only yellow
            ' buttons carry black text.
            cmd101.BackColor = System.Drawing.Color.LimeGreen : cmd101.ForeColor = System.Drawing.Color.White
            ' Doubling single quotes keeps the room number inside one SQL literal; room 1'A is
            ' sent as '1''A'. The Ready value written here falls into the final Else of
            ' RoomStatus, so the room is green on the next load as well.
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd101.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd102_Click works like cmd101_Click for the button holding the second room of the load
    ''' query. Green opens a check-in, red opens the booking form with an empty request, and yellow
    ''' turns green and is marked Ready.
    ''' </summary>
    Private Sub cmd102_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd102.Click
        If cmd102.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd102.Text
            frmRoomBooking1.MdiParent = MDIForm
            ' MdiParent is assigned again on each click, so the booking form opens inside MDIForm
            ' whichever room button is pressed first.
            frmRoomBooking1.Show()
        End If
        If cmd102.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd102.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        ' Trace for a yellow button: the LimeGreen and Red tests fail and this one passes. The
        ' colour becomes green and the update is sent, with no booking form opened on this click.
        If cmd102.BackColor = System.Drawing.Color.Yellow Then
            cmd102.BackColor = System.Drawing.Color.LimeGreen : cmd102.ForeColor = System.Drawing.Color.White
            ' The WHERE clause matches on RoomNo alone, without the Groupp filter that Load
            ' applies, so every tblRoomMaster row carrying this number is set to Ready.
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd102.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd103_Click refers to cmd103 by name rather than through sender. The three colour tests and
    ''' the update act on cmd103 even if another control's Click were added to its Handles list.
    ''' </summary>
    Private Sub cmd103_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd103.Click
        If cmd103.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd103.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        ' Nothing on this form writes a status for an occupied room: the red branch leaves both
        ' the colour and tblRoomMaster as they are.
        If cmd103.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd103.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd103.BackColor = System.Drawing.Color.Yellow Then
            cmd103.BackColor = System.Drawing.Color.LimeGreen : cmd103.ForeColor = System.Drawing.Color.White
            ' Replace returns a new string for the SQL text, and cmd103.Text itself keeps any
            ' single quote as it was. A later click escapes it again from the original text.
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd103.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' If cmd104 shows the number 104, a yellow click here sends Update tblRoomMaster set
    ''' Status='Ready' where RoomNo='104'.
    ''' </summary>
    Private Sub cmd104_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd104.Click
        If cmd104.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd104.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        ' For a red button the LimeGreen test above has already failed and the Yellow test below
        ' fails too, so opening the booking form is what the click does.
        If cmd104.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd104.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd104.BackColor = System.Drawing.Color.Yellow Then
            cmd104.BackColor = System.Drawing.Color.LimeGreen : cmd104.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd104.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' A yellow cmd105 can come only from a CheckOut status read at load, because no handler on
    ''' this form turns a button yellow. Once clicked out of yellow, it does not return to yellow
    ''' until the form is loaded again.
    ''' </summary>
    Private Sub cmd105_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd105.Click
        If cmd105.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd105.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd105.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd105.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd105.BackColor = System.Drawing.Color.Yellow Then
            cmd105.BackColor = System.Drawing.Color.LimeGreen : cmd105.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd105.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' Red likewise comes only from a CheckIn status at load; none of the click handlers on this
    ''' form sets Red, so nothing here turns cmd106 red after load.
    ''' </summary>
    Private Sub cmd106_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd106.Click
        If cmd106.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd106.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd106.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd106.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd106.BackColor = System.Drawing.Color.Yellow Then
            cmd106.BackColor = System.Drawing.Color.LimeGreen : cmd106.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd106.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' For a green cmd107 the click passes CheckIn and the button's number. If the button shows
    ''' 107, RoomNoForBooking becomes 107, and both values are set before the booking form opens.
    ''' </summary>
    Private Sub cmd107_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd107.Click
        If cmd107.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd107.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd107.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd107.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd107.BackColor = System.Drawing.Color.Yellow Then
            cmd107.BackColor = System.Drawing.Color.LimeGreen : cmd107.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd107.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The grid is not rebuilt after a click, so cmd108 keeps the colour it had at load, or green
    ''' after a yellow click, until the form is closed and loaded again.
    ''' </summary>
    Private Sub cmd108_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd108.Click
        If cmd108.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd108.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd108.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd108.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd108.BackColor = System.Drawing.Color.Yellow Then
            cmd108.BackColor = System.Drawing.Color.LimeGreen : cmd108.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd108.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' A number with a quote, such as 1'9, reaches the database as RoomNo='1''9', which SQL reads
    ''' back as the single value 1'9.
    ''' </summary>
    Private Sub cmd109_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd109.Click
        If cmd109.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd109.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd109.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd109.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd109.BackColor = System.Drawing.Color.Yellow Then
            cmd109.BackColor = System.Drawing.Color.LimeGreen : cmd109.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd109.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd110 is the last button of the first row; with exactly ten rooms in the Room group it is
    ''' the last visible button on the form.
    ''' </summary>
    Private Sub cmd110_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd110.Click
        If cmd110.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd110.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd110.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd110.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd110.BackColor = System.Drawing.Color.Yellow Then
            cmd110.BackColor = System.Drawing.Color.LimeGreen : cmd110.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd110.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The second-row handlers follow the same colour rules as cmd101_Click.
    ''' </summary>
    Private Sub cmd201_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd201.Click
        ' cmd201 holds row index 10 of the load query, so this handler has work to do only when
        ' the Room group has at least eleven rooms.
        If cmd201.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd201.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd201.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd201.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd201.BackColor = System.Drawing.Color.Yellow Then
            cmd201.BackColor = System.Drawing.Color.LimeGreen : cmd201.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd201.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd202_Click tells the three states apart by colour alone: green passes CheckIn, red passes
    ''' an empty request, and yellow writes Ready. In each case the room number comes from
    ''' cmd202.Text.
    ''' </summary>
    Private Sub cmd202_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd202.Click
        If cmd202.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd202.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd202.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd202.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd202.BackColor = System.Drawing.Color.Yellow Then
            cmd202.BackColor = System.Drawing.Color.LimeGreen : cmd202.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd202.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' If cmd203 shows 215, a yellow click sends Update tblRoomMaster set Status='Ready' where
    ''' RoomNo='215'. The update is matched by that number, not by the button's name.
    ''' </summary>
    Private Sub cmd203_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd203.Click
        If cmd203.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd203.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd203.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd203.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd203.BackColor = System.Drawing.Color.Yellow Then
            cmd203.BackColor = System.Drawing.Color.LimeGreen : cmd203.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd203.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The update runs on the UI thread inside the click, so the form does not respond to further
    ''' input until getSQLResult returns.
    ''' </summary>
    Private Sub cmd204_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd204.Click
        If cmd204.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd204.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd204.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd204.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd204.BackColor = System.Drawing.Color.Yellow Then
            cmd204.BackColor = System.Drawing.Color.LimeGreen : cmd204.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd204.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The colour changes before the update is sent. If the update does not take effect, the button
    ''' is green now, but the next load reads the old CheckOut status and shows it yellow again.
    ''' </summary>
    Private Sub cmd205_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd205.Click
        If cmd205.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd205.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd205.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd205.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd205.BackColor = System.Drawing.Color.Yellow Then
            cmd205.BackColor = System.Drawing.Color.LimeGreen : cmd205.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd205.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' A quick double click on a yellow cmd206 raises Click twice, because a Button reports each
    ''' click separately. The first turns it green and writes Ready, and the second finds it green
    ''' and opens a check-in.
    ''' </summary>
    Private Sub cmd206_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd206.Click
        If cmd206.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd206.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd206.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd206.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd206.BackColor = System.Drawing.Color.Yellow Then
            cmd206.BackColor = System.Drawing.Color.LimeGreen : cmd206.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd206.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' Pressing Space while cmd207 has focus raises the same Click event, so the colour rules apply
    ''' to keyboard use as well as the mouse.
    ''' </summary>
    Private Sub cmd207_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd207.Click
        If cmd207.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd207.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd207.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd207.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd207.BackColor = System.Drawing.Color.Yellow Then
            cmd207.BackColor = System.Drawing.Color.LimeGreen : cmd207.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd207.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' Trace for a red cmd208: the LimeGreen test fails, and the Red test sets an empty RoomRequest
    ''' and the number and opens the booking form. The Yellow test then fails, so the button stays
    ''' red.
    ''' </summary>
    Private Sub cmd208_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd208.Click
        If cmd208.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd208.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd208.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd208.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd208.BackColor = System.Drawing.Color.Yellow Then
            cmd208.BackColor = System.Drawing.Color.LimeGreen : cmd208.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd208.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' This handler has no Try, unlike the load. An exception raised by the update propagates out
    ''' of the click handler after the button has already turned green.
    ''' </summary>
    Private Sub cmd209_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd209.Click
        If cmd209.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd209.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd209.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd209.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd209.BackColor = System.Drawing.Color.Yellow Then
            cmd209.BackColor = System.Drawing.Color.LimeGreen : cmd209.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd209.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd210 ends the second row; if the Room group has exactly twenty rooms, it is the last
    ''' visible button and the third row stays hidden.
    ''' </summary>
    Private Sub cmd210_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd210.Click
        If cmd210.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd210.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd210.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd210.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd210.BackColor = System.Drawing.Color.Yellow Then
            cmd210.BackColor = System.Drawing.Color.LimeGreen : cmd210.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd210.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The third-row handlers follow the same colour rules as cmd101_Click.
    ''' </summary>
    Private Sub cmd301_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd301.Click
        ' cmd301 holds row index 20, so it appears only when at least twenty-one rooms are in the
        ' Room group.
        If cmd301.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd301.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd301.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd301.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd301.BackColor = System.Drawing.Color.Yellow Then
            cmd301.BackColor = System.Drawing.Color.LimeGreen : cmd301.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd301.Text.Replace("'", "''") & "'", False)
        End If

    End Sub

    ''' <summary>
    ''' RoomNoForBooking is replaced on each green or red click, so after clicking cmd302 and then
    ''' another such room, it holds the second room's number.
    ''' </summary>
    Private Sub cmd302_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd302.Click
        If cmd302.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd302.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd302.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd302.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd302.BackColor = System.Drawing.Color.Yellow Then
            cmd302.BackColor = System.Drawing.Color.LimeGreen : cmd302.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd302.Text.Replace("'", "''") & "'", False)
        End If

    End Sub

    ''' <summary>
    ''' After a yellow click RoomRequest and RoomNoForBooking keep whatever an earlier click left,
    ''' since the yellow branch sets neither of them.
    ''' </summary>
    Private Sub cmd303_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd303.Click
        If cmd303.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd303.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd303.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd303.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd303.BackColor = System.Drawing.Color.Yellow Then
            cmd303.BackColor = System.Drawing.Color.LimeGreen : cmd303.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd303.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' The room number comes from cmd304.Text, so moving a room to another slot by changing the
    ''' query order changes which handler serves it, not what the handler does.
    ''' </summary>
    Private Sub cmd304_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd304.Click
        If cmd304.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd304.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd304.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd304.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd304.BackColor = System.Drawing.Color.Yellow Then
            cmd304.BackColor = System.Drawing.Color.LimeGreen : cmd304.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd304.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' With exactly twenty-five rooms, cmd305 is the last visible button, and cmd306 to cmd310 stay
    ''' hidden.
    ''' </summary>
    Private Sub cmd305_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd305.Click
        If cmd305.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd305.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd305.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd305.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd305.BackColor = System.Drawing.Color.Yellow Then
            cmd305.BackColor = System.Drawing.Color.LimeGreen : cmd305.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd305.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' Seen from this form, a room on cmd306 can move from yellow to green but not from green or
    ''' red to any other colour; those colours change only when the form is loaded again.
    ''' </summary>
    Private Sub cmd306_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd306.Click
        If cmd306.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd306.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd306.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd306.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd306.BackColor = System.Drawing.Color.Yellow Then
            cmd306.BackColor = System.Drawing.Color.LimeGreen : cmd306.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd306.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' If the booking form is already visible, the click still rewrites RoomRequest and
    ''' RoomNoForBooking before Show. Calling Show on that same visible form does not open a second
    ''' copy.
    ''' </summary>
    Private Sub cmd307_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd307.Click
        If cmd307.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd307.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd307.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd307.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd307.BackColor = System.Drawing.Color.Yellow Then
            cmd307.BackColor = System.Drawing.Color.LimeGreen : cmd307.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd307.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' For a plain number such as 308, Replace finds no quote and the text is sent unchanged,
    ''' giving where RoomNo='308' in the update.
    ''' </summary>
    Private Sub cmd308_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd308.Click
        If cmd308.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd308.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd308.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd308.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd308.BackColor = System.Drawing.Color.Yellow Then
            cmd308.BackColor = System.Drawing.Color.LimeGreen : cmd308.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd308.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd309 holds row index 28, so it is visible only when the Room group has at least
    ''' twenty-nine rooms.
    ''' </summary>
    Private Sub cmd309_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd309.Click
        If cmd309.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd309.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd309.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd309.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd309.BackColor = System.Drawing.Color.Yellow Then
            cmd309.BackColor = System.Drawing.Color.LimeGreen : cmd309.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd309.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

    ''' <summary>
    ''' cmd310_Click is the last of the thirty room handlers. With thirty or more rooms, cmd310
    ''' holds the thirtieth room in RoomNo order, and later rooms have no button to click.
    ''' </summary>
    Private Sub cmd310_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmd310.Click
        If cmd310.BackColor = System.Drawing.Color.LimeGreen Then
            RoomRequest = "CheckIn"
            RoomNoForBooking = cmd310.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd310.BackColor = System.Drawing.Color.Red Then
            RoomRequest = ""
            RoomNoForBooking = cmd310.Text
            frmRoomBooking1.MdiParent = MDIForm
            frmRoomBooking1.Show()
        End If
        If cmd310.BackColor = System.Drawing.Color.Yellow Then
            cmd310.BackColor = System.Drawing.Color.LimeGreen : cmd310.ForeColor = System.Drawing.Color.White
            getSQLResult("Update tblRoomMaster set Status='" & "Ready" & "'" & " where RoomNo='" & cmd310.Text.Replace("'", "''") & "'", False)
        End If
    End Sub

   
End Class
End Namespace
