' A settings window over Form1: dragging its top panel moves the window, and its buttons call
' Form1 routines and then flash a large caption in a font loaded from BREAK.TTF in the startup
' folder. The save, search, reset and sort handlers first hide the slider and two picture boxes
' that Panel_Extra reveals. The detail level is shared with Form1 through Form1.detail, read on
' load and written back on every slider change. The security picture box shifts the first line of
' three text files by a fixed character offset as questions are answered, writes them out, then
' shifts them back.
Imports System.IO
Imports System.Drawing.Text

Public Class Form2
    ''' <summary>
    ''' Filled from Form1.bankid after each search; 0 is shown as NULL.
    ''' </summary>
    Public banksID As Integer
    Public detailLevel As Integer
    ''' <summary>
    ''' Shared, and rebuilt by every handler that shows a caption; Break is the first family in the
    ''' collection, the one in BREAK.TTF.
    ''' </summary>
    Public Shared PFC As PrivateFontCollection
    Public Shared Break As FontFamily
    ''' <summary>
    ''' Set on a left press, read while the mouse moves, and cleared on a left release over the top
    ''' panel.
    ''' </summary>
    Dim IsFormBeingDragged As Boolean = False
    Dim MouseDownX As Integer
    Dim MouseDownY As Integer
    ''' <summary>
    ''' Adds value to every character code in place through the Mid statement, so crypt("AB", 1)
    ''' gives "BC" and a shift of -13 undoes one of +13. An empty string comes back unchanged. With
    ''' no declared return type, callers receive the result as Object.
    ''' </summary>
    Public Shared Function crypt(ByVal line As String, ByVal value As Integer)
        For X As Integer = 1 To Len(line)
            Mid(line, X, 1) = Chr(Asc(Mid(line, X, 1)) + value)
        Next
        Return line
    End Function
    ''' <summary>
    ''' Sleeps in 10 ms steps and pumps the message queue each time, so the caption repaints and the
    ''' form keeps handling input, including further clicks. The loop runs steps + 1 times, so
    ''' wait(1) lasts a little over one second.
    ''' </summary>
    Private Sub wait(ByVal seconds As Integer)
        Dim steps As Integer = seconds * 100
        For i As Integer = 0 To steps
            System.Threading.Thread.Sleep(10)
            Application.DoEvents()
        Next
    End Sub

    Private Sub Panel_Top_MouseDown(ByVal sender As Object, _
ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseDown
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = True
            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Panel_Top_MouseUp(ByVal sender As Object, _
  ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseUp
        If e.Button = Windows.Forms.MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    Private Sub Panel_Top_MouseMove(ByVal sender As Object, _
   ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseMove
        If IsFormBeingDragged Then
            Dim temp As Point = New Point()
            ' e.X and e.Y are relative to the panel, so adding their offset from the press point
            ' keeps the grabbed spot under the cursor. For example, a press at (10, 5) followed by
            ' a move to (30, 5) shifts the form 20 pixels right.
            temp.X = Me.Location.X + (e.X - MouseDownX)
            temp.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = temp
        End If
    End Sub
    Private Sub Form2_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        lbl_Prompt.Hide()
        lbl_Prompt.Select()
        trabar_Details.Hide()
        picbox_Details.Hide()
        picbox_Security.Hide()
        detailLevel = Form1.detail
        ' Setting the value raises ValueChanged, which writes the same level back to Form1.detail.
        trabar_Details.Value = detailLevel
    End Sub

    Private Sub Form2_MouseClick(sender As Object, e As MouseEventArgs) Handles Me.MouseClick
        ' Copying the location makes Form1 reappear exactly where this window stood.
        Form1.Location = Location
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub Panel_Shut_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel_Shut.MouseClick
        Form1.Location = Location
        Me.Hide()
        Form1.Show()
    End Sub

    Private Sub panel_Save_MouseClick(sender As Object, e As MouseEventArgs) Handles panel_Save.MouseClick
        trabar_Details.Hide()
        picbox_Details.Hide()
        picbox_Security.Hide()
        Panel_Extra.Enabled = True
        ' The caption is only set up after the save call returns.
        Form1.SaveThatBadBoy()
        PFC = New PrivateFontCollection()
        PFC.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = PFC.Families(0)
        lbl_Prompt.Text = "SAVED!"
        lbl_Prompt.Font = New Font(Break, 71.99999, FontStyle.Regular, GraphicsUnit.Point, 0)
        lbl_Prompt.Location = New Point(28, 497)
        Cursor = Cursors.Default
        lbl_Prompt.Show()
        ' Keeps the caption visible for about a second, then hides it.
        wait(1)
        lbl_Prompt.Hide()
    End Sub

    Private Sub Panel_Search_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel_Search.MouseClick
        trabar_Details.Hide()
        picbox_Details.Hide()
        picbox_Security.Hide()
        ' Panel_Extra stays disabled during the search and its two-second caption, and is
        ' re-enabled at the end.
        Panel_Extra.Enabled = False
        PFC = New PrivateFontCollection()
        PFC.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = PFC.Families(0)
        Form1.FindDaThing()
        banksID = Form1.bankid
        ' A bank ID of 0 is shown as NULL. ID 10 is drawn 18 pixels further left than the others,
        ' at x = 45 instead of 63.
        If banksID = 0 Then
            lbl_Prompt.Text = "BANK" & vbNewLine & "NULL"
            lbl_Prompt.Location = New Point(63, 465)
        Else
            If banksID = 10 Then
                lbl_Prompt.Text = "BANK" & vbNewLine & "  " & banksID
                lbl_Prompt.Location = New Point(45, 465)
            Else
                lbl_Prompt.Text = "BANK" & vbNewLine & "  " & banksID
                lbl_Prompt.Location = New Point(63, 465)
            End If
        End If
        lbl_Prompt.Font = New Font(Break, 71.99999, FontStyle.Regular, GraphicsUnit.Point, 0)
        Cursor = Cursors.Default
        lbl_Prompt.Show()
        wait(2)
        lbl_Prompt.Hide()
        Panel_Extra.Enabled = True
    End Sub

    Private Sub Panel_Reset_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel_Reset.MouseClick
        trabar_Details.Hide()
        picbox_Details.Hide()
        picbox_Security.Hide()
        Panel_Extra.Enabled = True
        ' Nothing happens unless the user presses OK.
        If MsgBox("Are u sure that u want to reset? There must be no regrets, no tears, no anxieties. Just go forward in all your beliefs and prove to me that I am not mistaken in mine.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Form1.SecondChance()
            PFC = New PrivateFontCollection()
            PFC.AddFontFile(Application.StartupPath & "\BREAK.TTF")
            Break = PFC.Families(0)
            lbl_Prompt.Text = "RESET!"
            lbl_Prompt.Font = New Font(Break, 71.99999, FontStyle.Regular, GraphicsUnit.Point, 0)
            lbl_Prompt.Location = New Point(36, 497)
            Cursor = Cursors.Default
            lbl_Prompt.Show()
            wait(1)
            lbl_Prompt.Hide()
            ' The restart closes and relaunches the application, so the caption is shown before
            ' it.
            Application.Restart()
        End If
    End Sub

    Private Sub Panel_Sort_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel_Sort.MouseClick
        trabar_Details.Hide()
        picbox_Details.Hide()
        picbox_Security.Hide()
        Panel_Extra.Enabled = True
        If MsgBox("FYI, it will sort in Alphabetical Order only; and there is no Ctrl Z for this.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Form1.AnnoyingSorting()
            ' After sorting, Form1's selection is cleared and its input boxes are refilled with
            ' default text.
            Form1.combox_PT.SelectedIndex = -1
            Form1.combox_PT.Focus()
            Form1.txtbox_Int.Text = "0"
            Form1.txtbox_Angle.Text = "0.0"
            Form1.txtbox_X.Text = "0.0"
            Form1.txtbox_Y.Text = "0.0"
            Form1.txtbox_Z.Text = "0.0"
            Form1.txtbox_Name.Text = "GERONIMO"
            PFC = New PrivateFontCollection()
            PFC.AddFontFile(Application.StartupPath & "\BREAK.TTF")
            Break = PFC.Families(0)
            lbl_Prompt.Text = "SORTED!"
            lbl_Prompt.Font = New Font(Break, 71.99999, FontStyle.Regular, GraphicsUnit.Point, 0)
            lbl_Prompt.Location = New Point(6, 497)
            Cursor = Cursors.Default
            lbl_Prompt.Show()
            wait(1)
            lbl_Prompt.Hide()
        End If
    End Sub

    ''' <summary>
    ''' Reveals the slider and picture boxes. It stays disabled until the save, search, reset or
    ''' sort handler enables it again.
    ''' </summary>
    Private Sub Panel_Extra_MouseClick(sender As Object, e As MouseEventArgs) Handles Panel_Extra.MouseClick
        trabar_Details.Show()
        picbox_Details.Show()
        picbox_Security.Show()
        Panel_Extra.Enabled = False
    End Sub

    Private Sub picbox_Details_MouseClick(sender As Object, e As MouseEventArgs) Handles picbox_Details.MouseClick
        MsgBox("Determines the detail level of the Tardis Interior, 0 is minecraft graphic, and 3 is gtaV graphic obviously.", MsgBoxStyle.OkOnly)
    End Sub

    Private Sub trabar_Details_ValueChanged(sender As Object, e As EventArgs) Handles trabar_Details.ValueChanged
        ' Each change is pushed straight to Form1.detail.
        detailLevel = trabar_Details.Value
        Form1.detail = detailLevel
        lbl_Prompt.Select()
    End Sub

    Private Sub picbox_Security_MouseClick(sender As Object, e As MouseEventArgs) Handles picbox_Security.MouseClick
        ' Reads only the first line of each of the three files, before any prompt is shown.
        Dim readers(2) As StreamReader
        Dim Encryption(2) As String
        For i As Integer = 0 To 2
            readers(i) = New StreamReader(Application.StartupPath & "\Easter Eggs\Easter Egg#" & i + 1 & ".txt")
            Encryption(i) = readers(i).ReadLine
            readers(i).Close()
        Next i
        ' Counts how many files, in order, were decrypted: -1 means none and 2 means all three.
        ' The re-encrypt loop runs over 0..lastDecrypted.
        Dim lastDecrypted As Integer = -1
        If MsgBox("Input all the answers accurately in order to decrypt the Easter Egg#.txt from the Easter Eggs folder.", MsgBoxStyle.OkCancel) = MsgBoxResult.Ok Then
            Dim check As String = InputBox("Who are the Two person making this mod? (NAME, NAME)")
            ' The questions are chained, so a file is only reached if every earlier answer passed.
            ' A wrong first answer exits before anything is written, while a wrong later answer
            ' still falls through to the write step.
            If check.ToLower.Contains("rowan") And check.ToLower.Contains("quill") Then
                Encryption(0) = crypt(Encryption(0), -13)
                lastDecrypted += 1
                MsgBox("Easter Egg#1.txt Access Granted!")
                Dim check2 As String = InputBox("Cool, so you know us, but Where are We From? (COUNTRY, COUNTRY)")
                If check2.ToLower.Contains("russia") And check2.ToLower.Contains("australia") Then
                    Encryption(1) = crypt(Encryption(1), -13)
                    lastDecrypted += 1
                    MsgBox("Easter Egg#2.txt Access Granted!")
                    ' Unlike the earlier checks, this one needs an exact string match.
                    If InputBox("Nice job, here comes a hard one." & vbCrLf & "When is the mod's first proper release? (DD/MM/YY)") = "09/02/14" Then
                        Encryption(2) = crypt(Encryption(2), -13)
                        lastDecrypted += 1
                        MsgBox("That is Correct, Remember and Never Forget" & vbCrLf & "- Easter Egg#3.txt Access Granted!")
                    End If
                End If
            Else
                MsgBox("Decryption Terminated! - Shame on you dude.")
                Exit Sub
            End If
            ' Writes all three first lines back, decoded for the files that passed and unchanged
            ' for the rest.
            Dim writers(2) As StreamWriter
            For i As Integer = 0 To 2
                writers(i) = New StreamWriter(Application.StartupPath & "\Easter Eggs\Easter Egg#" & i + 1 & ".txt")
                writers(i).WriteLine(Encryption(i))
                writers(i).Close()
            Next i
            ' The closing message depends on whether all three files were decrypted.
            If lastDecrypted = 2 Then
                MsgBox("Decryption Finalized! - All Three Decrypted Easter Egg.txt will be re-encrypted once you close this message box." & vbCrLf & "Now will be a good time to check those .txt files if i am u.")
            Else
                MsgBox("Decryption Terminated! - Decrypted Easter Egg.txt will be re-encrypted once you close this message box." & vbCrLf & "Now will be a good time to check those .txt files if i am u.")
            End If
            ' Re-encrypts only files 0..lastDecrypted, the ones decrypted above. The files stay
            ' decrypted on disk until the message box before this is closed.
            For i As Integer = 0 To lastDecrypted
                ' Shifting by +13 reverses the earlier -13.
                Encryption(i) = crypt(Encryption(i), 13)
                writers(i) = New StreamWriter(Application.StartupPath & "\Easter Eggs\Easter Egg#" & i + 1 & ".txt")
                writers(i).WriteLine(Encryption(i))
                writers(i).Close()
            Next
        End If
    End Sub
End Class
