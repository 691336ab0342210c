' Edits the settings file CLEO\DW_CUSTOM_SETTINGS.ini beside the executable through a borderless
' form: Form1_Load reads every value into shared fields and text boxes, and the control handlers
' write edits back into those fields as the user types or clicks. SaveThatBadBoy writes the fields
' to the file, and SecondChance writes a full set of defaults when the file is absent. Ten memory
' banks are held as parallel arrays indexed 0 to 9, stored in INI sections "1" to "10". The combo
' box combox_PT selects which bank the six bank text boxes read from and write to. Each ON drunk
' limit is kept at twice its OFF value wherever this class sets one.
Imports System.IO
Public Class Form1
    ''' <summary>
    ''' Absolute path of the INI file, built once from the startup folder; every read and write in
    ''' this class goes through it.
    ''' </summary>
    Public Shared File = Application.StartupPath & "\CLEO\DW_CUSTOM_SETTINGS.ini"
    ''' <summary>
    ''' Private font collection holding BREAK.TTF; Break is its first family and every text box font
    ''' here is built from it.
    ''' </summary>
    Public Shared FontCollection As Drawing.Text.PrivateFontCollection
    Public Shared Break As FontFamily
    ''' <summary>
    ''' HADS, drunk-limit and interior values as integers. BankInteriors(9) declares indexes 0 to 9,
    ''' ten slots, one per memory bank, matching the other bank arrays.
    ''' </summary>
    Public Shared Min, Fire, Water, B_LIM_OFF, N_LIM_OFF, V_LIM_OFF, C_LIM_OFF, B_LIM_ON, N_LIM_ON, V_LIM_ON, C_LIM_ON, BankInteriors(9) As Integer
    ''' <summary>
    ''' target holds the upper-cased search name from FindDaThing; sonic holds the Sonic length as
    ''' text so a decimal such as "20.0" is written back unchanged.
    ''' </summary>
    Public Shared target, sonic As String
    ''' <summary>
    ''' bankid is the 1-based index of the bank FindDaThing matched, or 0 for none; detail is read
    ''' at load and written on save, and nothing in this class edits it.
    ''' </summary>
    Public bankid, detail As Integer
    ''' <summary>
    ''' Drag state for the borderless title panel: set on left-button down, cleared on left-button
    ''' up, and read on each mouse move.
    ''' </summary>
    Private IsFormBeingDragged As Boolean = False
    Private MouseDownX As Integer
    Private MouseDownY As Integer
    ''' <summary>
    ''' Parallel per-bank arrays, indexes 0 to 9: index i holds memory bank i + 1. Any reorder has
    ''' to move all of them together, as AnnoyingSorting does, or the names lose their coordinates.
    ''' </summary>
    Public Shared mbname(9), x(9), y(9), z(9), angle(9) As String


    ''' <summary>
    ''' Records where inside the panel the left button went down, so the move handler can shift the
    ''' form by the cursor's offset from that grab point.
    ''' </summary>
    Private Sub Panel_Top_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseDown
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = True

            MouseDownX = e.X
            MouseDownY = e.Y
        End If
    End Sub

    Private Sub Panel_Top_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseUp
        If e.Button = MouseButtons.Left Then
            IsFormBeingDragged = False
        End If
    End Sub

    ''' <summary>
    ''' e.X and e.Y are relative to the panel, which moves with the form, so adding their change
    ''' since mouse-down to the form location keeps the grab point under the cursor. Example:
    ''' grabbed at (10, 5), the cursor is now at (15, 5), so the form moves 5 pixels right.
    ''' </summary>
    Private Sub Panel_Top_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles Panel_Top.MouseMove
        If IsFormBeingDragged Then
            Dim p As Point
            p.X = Me.Location.X + (e.X - MouseDownX)
            p.Y = Me.Location.Y + (e.Y - MouseDownY)
            Me.Location = p
        End If
    End Sub

    Private Sub Panel_Close_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Close.MouseClick
        Me.Close()
    End Sub

    ''' <summary>
    ''' Help messages only: each of these click handlers shows fixed text and changes no state.
    ''' </summary>
    Private Sub Panel_Helper_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Helper.MouseClick
        MsgBox("                       ====Author: Tommy====
               =======Date: 29/08/2016=======
        Values can be set without restarting the game.
                               Just save the file!
Email me if you want to ask something or report a bug,
                              And no spam plzz")
    End Sub
    Private Sub Panel_Sonic_Helper_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Sonic_Helper.MouseClick
        MsgBox("The distance in Metres which the Sonic Screwdriver's longwave mode operates at.")
    End Sub
    Private Sub Panel_Hads_Helper_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Hads_Helper.MouseClick
        MsgBox("H.A.D.S. initiates the dematerialization of TARDIS as soon as the exterior damage received is greater than the Trigger Value.")
    End Sub
    Private Sub Panel_Camera_Helper_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_Camera_Helper.MouseClick
        MsgBox("Controls of how intensively Camera Shakes under specific situations.")
    End Sub
    Private Sub Panel_PT_Helper_MouseClick(ByVal sender As Object, ByVal e As MouseEventArgs) Handles Panel_PT_Helper.MouseClick
        MsgBox("                                Programming Teleport settings.
All data could be saved in game through Programming Teleport interface or manually set here.")
    End Sub

    ''' <summary>
    ''' Loads the bundled font, applies it to the text boxes, makes sure the INI exists, then reads
    ''' every setting and bank into the shared fields. Setting a text box's Text here also raises
    ''' its TextChanged handler, which lays out and stores that value again.
    ''' </summary>
    Public Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        FontCollection = New Drawing.Text.PrivateFontCollection
        ' The font file must exist in the startup folder; Families(0) below assumes the file added
        ' at least one family.
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        txtbox_Sonic.Font = New Drawing.Font(Break, 35.25, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Min.Font = New Drawing.Font(Break, 27.75, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Shake.Font = New Drawing.Font(Break, 25.25, FontStyle.Bold)
        ' Same font and position the Shake box's TextChanged handler uses for three or more
        ' characters.
        txtbox_Shake.Location = New Point(296, 372)
        txtbox_Int.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Angle.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_X.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Y.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Z.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
        txtbox_Name.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)

        ' A missing file leads to two prompts. Both paths through them except "Yes" to
        ' "Seriously?" write defaults with SecondChance; that "Yes" closes the form and leaves
        ' before any value is read.
        If Not My.Computer.FileSystem.FileExists(File) Then
            MsgBox("File Not Found: " + File, MsgBoxStyle.Critical)
            If MsgBox("Don't Worry, u can still restore default file and settings", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                SecondChance()
                MsgBox("Reset Succeeded! Enjoy the Mod)")
            Else
                If MsgBox("Seriously?", MsgBoxStyle.YesNo) = MsgBoxResult.Yes Then
                    MsgBox("Okay, F*ckity Bye")
                    Me.Close()
                    Exit Sub
                Else
                    SecondChance()
                    MsgBox("Glad u reconsidered, Reset Succeeded! ")
                End If
            End If
            ' Re-runs the whole load against the newly written file. When it returns, this call
            ' falls through and reads the same values a second time.
            Form1_Load(Me, New System.EventArgs)
        End If

        ' Assigning the text raises txtbox_Sonic_TextChanged, which resizes the box and copies the
        ' value into sonic; the next line sets sonic directly as well.
        txtbox_Sonic.Text = ReadIni(File, "SONIC", "LEN", "") 'Length
        sonic = ReadIni(File, "SONIC", "LEN", "")
        ' The third argument is the default passed to ReadIni. CInt of a blank result raises an
        ' exception rather than giving 0, so these integer keys must be present and numeric.
        detail = CInt(ReadIni(File, "INTERIOR", "DETAILS", "")) 'Interior Details

        txtbox_Min.Text = ReadIni(File, "HADS", "MIN", "") 'H.A.D.S.
        ' Min is Integer, so the returned string is converted implicitly here; the text box
        ' assignment above has already stored it through txtbox_Min_TextChanged.
        Min = ReadIni(File, "HADS", "MIN", "")
        Fire = CInt(ReadIni(File, "HADS", "FIRE", ""))
        ' Exactly one image of each On/Off pair is shown and enabled. Any stored value other than
        ' 0 or 1 is treated as off and Fire is reset to 0, so a later save writes 0.
        If Fire = 1 Then
            picbox_Fire_Off.Hide()
            picbox_Fire_Off.Enabled = False
            picbox_Fire_On.Show()
            picbox_Fire_On.Enabled = True
        ElseIf Fire = 0 Then
            picbox_Fire_Off.Show()
            picbox_Fire_Off.Enabled = True
            picbox_Fire_On.Hide()
            picbox_Fire_On.Enabled = False
        Else
            picbox_Fire_Off.Show()
            picbox_Fire_Off.Enabled = True
            picbox_Fire_On.Hide()
            picbox_Fire_On.Enabled = False
            Fire = 0
        End If
        ' Same three-way rule as Fire: 1 shows On, 0 or any other value shows Off and normalises
        ' Water to 0.
        Water = CInt(ReadIni(File, "HADS", "WATER", ""))
        If Water = 1 Then
            picbox_Water_Off.Hide()
            picbox_Water_Off.Enabled = False
            picbox_Water_On.Show()
            picbox_Water_On.Enabled = True
        ElseIf Water = 0 Then
            picbox_Water_Off.Show()
            picbox_Water_Off.Enabled = True
            picbox_Water_On.Hide()
            picbox_Water_On.Enabled = False
        Else
            picbox_Water_Off.Show()
            picbox_Water_Off.Enabled = True
            picbox_Water_On.Hide()
            picbox_Water_On.Enabled = False
            Water = 0
        End If

        ' Only the OFF limits are read. Each ON limit is recomputed as double, so an ON value
        ' edited by hand in the file is replaced on the next save. Example: B_LIM_OFF 65 gives
        ' B_LIM_ON 130.
        B_LIM_OFF = CInt(ReadIni(File, "DRUNK", "B_LIM_OFF", "")) 'Basic Drunk Limit
        B_LIM_ON = B_LIM_OFF * 2
        N_LIM_OFF = CInt(ReadIni(File, "DRUNK", "N_LIM_OFF", "")) 'Dematerialisation Limit
        N_LIM_ON = N_LIM_OFF * 2
        V_LIM_OFF = CInt(ReadIni(File, "DRUNK", "V_LIM_OFF", "")) 'Time Vortex Drunk Limit
        V_LIM_ON = V_LIM_OFF * 2
        C_LIM_OFF = CInt(ReadIni(File, "DRUNK", "C_LIM_OFF", "")) 'Emergency Mode Drunk Limit
        C_LIM_ON = C_LIM_OFF * 2

        ' Array slot i maps to INI section i + 1, so slot 0 is section "1" and slot 9 is section
        ' "10"; SaveThatBadBoy and SecondChance use the same mapping.
        For i As Integer = 0 To 9 'PT
            mbname(i) = ReadIni(File, i + 1, "name", "")
            BankInteriors(i) = CInt(ReadIni(File, i + 1, "INTERIOR", ""))
            x(i) = ReadIni(File, i + 1, "X", "")
            y(i) = ReadIni(File, i + 1, "Y", "")
            z(i) = ReadIni(File, i + 1, "Z", "")
            angle(i) = ReadIni(File, i + 1, "ANGLE", "")
        Next


        ' Moves the caret to the end of the loaded Sonic value so typing continues after it.
        txtbox_Sonic.SelectionStart = Len(txtbox_Sonic.Text)
    End Sub

    ''' <summary>
    ''' Resizes the Sonic box by text length, caps whole numbers below 100, expands a lone "." and
    ''' copies valid text into sonic. More than 3 characters use 23.25 pt, exactly 3 use 25.25 pt,
    ''' and fewer use 35.25 pt at a different position and width.
    ''' </summary>
    Private Sub txtbox_Sonic_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Sonic.TextChanged
        Dim tlen = txtbox_Sonic.TextLength
        If tlen > 3 Then
            txtbox_Sonic.Font = New Drawing.Font(Break, 23.25, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Sonic.Location = New Point(237, 122)
            txtbox_Sonic.Size = New Size(62, 40)
        ElseIf tlen = 3 Then
            txtbox_Sonic.Font = New Drawing.Font(Break, 25.25, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Sonic.Location = New Point(237, 122)
            txtbox_Sonic.Size = New Size(62, 40)
        Else
            txtbox_Sonic.Font = New Drawing.Font(Break, 35.25, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Sonic.Location = New Point(240, 115)
            txtbox_Sonic.Size = New Size(55, 40)
        End If
        ' The cap applies only to text without a decimal point. Remove(1, 1) drops the second
        ' character. Example: "123" becomes "13". That assignment re-enters this handler, where 13
        ' passes.
        If txtbox_Sonic.Text <> "" And Not txtbox_Sonic.Text.Contains(".") Then
            If CDec(txtbox_Sonic.Text) >= 100 Then
                MsgBox("Nope")
                txtbox_Sonic.Text = txtbox_Sonic.Text.Remove(1, 1)
            End If
        End If
        ' A leading "." becomes "0.", which re-enters this handler; the inner call stores "0." in
        ' sonic.
        If txtbox_Sonic.Text = "." Then
            txtbox_Sonic.Text = "0."
        End If
        ' Empty text and a bare "." leave sonic at its last value, so clearing the box does not
        ' clear the setting.
        If txtbox_Sonic.Text <> "" And txtbox_Sonic.Text <> "." Then
            sonic = txtbox_Sonic.Text
        End If
    End Sub

    Private Sub txtbox_Sonic_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Sonic.KeyPress
        ' Character codes 13 (Enter), 8 (Backspace) and 46 (period) pass through. Any other key
        ' that is not a digit is cancelled by setting Handled.
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 46 Then
            If Not IsNumeric(e.KeyChar) Then
                MsgBox("Nice Try, numbers ONLY")
                e.Handled = True
            End If
        End If

    End Sub

    ''' <summary>
    ''' Empty text is skipped, so Min keeps its previous value while the box is cleared. The
    ''' KeyPress filter allows only digits, which is why CInt can convert the rest.
    ''' </summary>
    Private Sub txtbox_Min_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Min.TextChanged
        If txtbox_Min.Text <> "" Then
            Min = CInt(txtbox_Min.Text)
        End If
    End Sub

    ''' <summary>
    ''' Unlike the Sonic filter, the period is not allowed here, so HADS MIN stays a whole number.
    ''' </summary>
    Private Sub txtbox_Min_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Min.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 Then
            If Not IsNumeric(e.KeyChar) Then
                MsgBox("Integer buddy plz")
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Shows the OFF limit of the chosen situation. Assigning the text raises
    ''' txtbox_Shake_TextChanged under the same selection, which stores the same value back and
    ''' recomputes the matching ON limit unchanged.
    ''' </summary>
    Private Sub combox_Shake_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combox_Shake.SelectedIndexChanged
        If combox_Shake.Text = "Basic Flight" Then
            txtbox_Shake.Text = B_LIM_OFF
        ElseIf combox_Shake.Text = "Dematerialisation" Then
            txtbox_Shake.Text = N_LIM_OFF
        ElseIf combox_Shake.Text = "Time Vortex" Then
            txtbox_Shake.Text = V_LIM_OFF
        ElseIf combox_Shake.Text = "Emergency Mode" Then
            txtbox_Shake.Text = C_LIM_OFF
        End If
    End Sub

    ''' <summary>
    ''' Lays out the Shake box by length, then writes the typed value into the OFF limit of the
    ''' situation chosen in combox_Shake and doubles it into the ON limit. Example: typing 80 under
    ''' "Basic Flight" sets B_LIM_OFF 80 and B_LIM_ON 160.
    ''' </summary>
    Private Sub txtbox_Shake_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Shake.TextChanged
        Dim tlen = txtbox_Shake.TextLength
        ' One collection serves every change; only the first change, before Load, has to make it.
        If FontCollection Is Nothing Then
            FontCollection = New Drawing.Text.PrivateFontCollection
            FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        End If
        Break = FontCollection.Families(0)
        ' Fewer than 3 characters get the large 35.25 pt font; 3 or more get 25.25 pt, shifted and
        ' widened to fit.
        If tlen < 3 Then
            txtbox_Shake.Font = New Drawing.Font(Break, 35.25, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Shake.Location = New Point(299, 366)
            txtbox_Shake.Size = New Size(55, 40)
        Else
            txtbox_Shake.Font = New Drawing.Font(Break, 25.25, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Shake.Location = New Point(296, 372)
            txtbox_Shake.Size = New Size(62, 40)
        End If
        ' With no situation selected, no branch matches and the typed value is not stored
        ' anywhere.
        If combox_Shake.Text = "Basic Flight" Then
            ' An empty box leaves both limits at their previous values.
            If txtbox_Shake.Text <> "" Then
                B_LIM_OFF = CInt(txtbox_Shake.Text)
                B_LIM_ON = B_LIM_OFF * 2
            End If
        ElseIf combox_Shake.Text = "Dematerialisation" Then
            If txtbox_Shake.Text <> "" Then
                N_LIM_OFF = CInt(txtbox_Shake.Text)
                N_LIM_ON = N_LIM_OFF * 2
            End If
        ElseIf combox_Shake.Text = "Time Vortex" Then
            If txtbox_Shake.Text <> "" Then
                V_LIM_OFF = CInt(txtbox_Shake.Text)
                V_LIM_ON = V_LIM_OFF * 2
            End If
        ElseIf combox_Shake.Text = "Emergency Mode" Then
            If txtbox_Shake.Text <> "" Then
                C_LIM_OFF = CInt(txtbox_Shake.Text)
                C_LIM_ON = C_LIM_OFF * 2
            End If
        End If

    End Sub

    ''' <summary>
    ''' Digits, Enter and Backspace only, so the limits convert with CInt; minus signs and decimals
    ''' are refused.
    ''' </summary>
    Private Sub txtbox_Shake_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Shake.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 Then
            If Not IsNumeric(e.KeyChar) Then
                MsgBox("An integer (from the Latin integer meaning 'whole')[note 1] is a number that can be written without a fractional component. For example, 21, 4, 0, and −2048 are integers, while 9.75, 5 1⁄2, and √2 are not. The set of integers consists of zero (0), the natural numbers (1, 2, 3, …), also called whole numbers or counting numbers,[1] and their additive inverses (the negative integers, i.e. −1, −2, −3, …). This is often denoted by a boldface Z ('Z') or blackboard bold {\displaystyle \mathbb {Z} } \mathbb {Z}  (Unicode U+2124 ℤ) standing for the German word Zahlen ([ˈtsaːlən], 'numbers').[2][3] ℤ is a subset of the sets of rational and real numbers and, like the natural numbers, is countably infinite. The integers form the smallest group and the smallest ring containing the natural numbers. In algebraic number theory, the integers are sometimes called rational integers to distinguish them from the more general algebraic integers. In fact, the (rational) integers are the algebraic integers that are also rational numbers.

Yes u are welcome")
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Fills the six bank boxes from the selected bank's slot, index = bank number − 1. Each
    ''' assignment raises that box's TextChanged, which writes the same value back into the same
    ''' slot because combox_PT already shows the new bank.
    ''' </summary>
    Private Sub combox_PT_SelectedIndexChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles combox_PT.SelectedIndexChanged
        Select Case combox_PT.Text
            Case "Memory Bank 1"
                ' BankInteriors holds integers, and this assignment converts the value to text
                ' implicitly.
                txtbox_Int.Text = BankInteriors(0)
                txtbox_Angle.Text = angle(0)
                txtbox_X.Text = x(0)
                txtbox_Y.Text = y(0)
                txtbox_Z.Text = z(0)
                ' The bank's own current name is excluded from the duplicate check in
                ' txtbox_Name_TextChanged, so loading it never triggers the clash message.
                txtbox_Name.Text = mbname(0)
            Case "Memory Bank 2"
                txtbox_Int.Text = BankInteriors(1)
                txtbox_Angle.Text = angle(1)
                txtbox_X.Text = x(1)
                txtbox_Y.Text = y(1)
                txtbox_Z.Text = z(1)
                txtbox_Name.Text = mbname(1)
            Case "Memory Bank 3"
                txtbox_Int.Text = BankInteriors(2)
                txtbox_Angle.Text = angle(2)
                txtbox_X.Text = x(2)
                txtbox_Y.Text = y(2)
                txtbox_Z.Text = z(2)
                txtbox_Name.Text = mbname(2)
            Case "Memory Bank 4"
                txtbox_Int.Text = BankInteriors(3)
                txtbox_Angle.Text = angle(3)
                txtbox_X.Text = x(3)
                txtbox_Y.Text = y(3)
                txtbox_Z.Text = z(3)
                txtbox_Name.Text = mbname(3)
            Case "Memory Bank 5"
                txtbox_Int.Text = BankInteriors(4)
                txtbox_Angle.Text = angle(4)
                txtbox_X.Text = x(4)
                txtbox_Y.Text = y(4)
                txtbox_Z.Text = z(4)
                txtbox_Name.Text = mbname(4)
            Case "Memory Bank 6"
                txtbox_Int.Text = BankInteriors(5)
                txtbox_Angle.Text = angle(5)
                txtbox_X.Text = x(5)
                txtbox_Y.Text = y(5)
                txtbox_Z.Text = z(5)
                txtbox_Name.Text = mbname(5)
            Case "Memory Bank 7"
                txtbox_Int.Text = BankInteriors(6)
                txtbox_Angle.Text = angle(6)
                txtbox_X.Text = x(6)
                txtbox_Y.Text = y(6)
                txtbox_Z.Text = z(6)
                txtbox_Name.Text = mbname(6)
            Case "Memory Bank 8"
                txtbox_Int.Text = BankInteriors(7)
                txtbox_Angle.Text = angle(7)
                txtbox_X.Text = x(7)
                txtbox_Y.Text = y(7)
                txtbox_Z.Text = z(7)
                txtbox_Name.Text = mbname(7)
            Case "Memory Bank 9"
                txtbox_Int.Text = BankInteriors(8)
                txtbox_Angle.Text = angle(8)
                txtbox_X.Text = x(8)
                txtbox_Y.Text = y(8)
                txtbox_Z.Text = z(8)
                txtbox_Name.Text = mbname(8)
            Case "Memory Bank 10"
                txtbox_Int.Text = BankInteriors(9)
                txtbox_Angle.Text = angle(9)
                txtbox_X.Text = x(9)
                txtbox_Y.Text = y(9)
                txtbox_Z.Text = z(9)
                txtbox_Name.Text = mbname(9)
        End Select
    End Sub

    ''' <summary>
    ''' Digits only, with no period or minus, so the interior field holds a non-negative whole
    ''' number.
    ''' </summary>
    Private Sub txtbox_Int_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Int.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 Then
            If Not IsNumeric(e.KeyChar) Then
                MsgBox("Cute")
                e.Handled = True
            End If
        End If
    End Sub

    ''' <summary>
    ''' Angle and the X, Y and Z boxes below also accept 45 (minus) and 46 (period), so signed
    ''' decimals can be typed. Only the angle box shows a message on rejection.
    ''' </summary>
    Private Sub txtbox_Angle_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Angle.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 45 And Not Asc(e.KeyChar) = 46 Then
            If Not IsNumeric(e.KeyChar) Then
                MsgBox("A number is a mathematical object used to count, measure, and label.[citation needed] The original examples are the natural numbers 1, 2, 3, and so forth. A notational symbol that represents a number is called a numeral. In addition to their use in counting and measuring, numerals are often used for labels (as with telephone numbers), for ordering (as with serial numbers), and for codes (as with ISBNs). In common usage, number may refer to a symbol, a word, or a mathematical abstraction.

Clearly what u just typed is not a number")
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtbox_X_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_X.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 45 And Not Asc(e.KeyChar) = 46 Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtbox_Y_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Y.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 45 And Not Asc(e.KeyChar) = 46 Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub

    Private Sub txtbox_Z_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtbox_Z.KeyPress
        If Not Asc(e.KeyChar) = 13 And Not Asc(e.KeyChar) = 8 And Not Asc(e.KeyChar) = 45 And Not Asc(e.KeyChar) = 46 Then
            If Not IsNumeric(e.KeyChar) Then
                e.Handled = True
            End If
        End If
    End Sub
    ''' <summary>
    ''' Rebuilds the font collection and refits the X box on each change, then stores the text into
    ''' the selected bank's x slot. Lengths 7, 6 and 5 get 13.5, 16 and 20.5 pt, and any other
    ''' length gets 24 pt.
    ''' </summary>
    Private Sub txtbox_X_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_X.TextChanged
        Dim tlen = txtbox_X.TextLength
        FontCollection = New Drawing.Text.PrivateFontCollection
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        If tlen = 7 Then
            txtbox_X.Font = New Drawing.Font(Break, 13.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_X.Location = New Point(66, 577)
        ElseIf tlen = 6 Then
            txtbox_X.Font = New Drawing.Font(Break, 16, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_X.Location = New Point(66, 575)
        ElseIf tlen = 5 Then
            txtbox_X.Font = New Drawing.Font(Break, 20.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_X.Location = New Point(66, 573)
        Else
            txtbox_X.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_X.Location = New Point(66, 570)
        End If

        ' A lone "." becomes "0.0". That assignment re-enters this handler, and the inner call
        ' stores "0.0" in the slot.
        If txtbox_X.Text = "." Then
            txtbox_X.Text = "0.0"
        End If

        ' The text is stored unchanged as a string, with no numeric check. The bank is chosen by
        ' the combo's fixed "Memory Bank N" label, not by the bank's editable name.
        If txtbox_X.Text <> "" Then
            Select Case combox_PT.Text
                Case "Memory Bank 1"
                    x(0) = txtbox_X.Text
                Case "Memory Bank 2"
                    x(1) = txtbox_X.Text
                Case "Memory Bank 3"
                    x(2) = txtbox_X.Text
                Case "Memory Bank 4"
                    x(3) = txtbox_X.Text
                Case "Memory Bank 5"
                    x(4) = txtbox_X.Text
                Case "Memory Bank 6"
                    x(5) = txtbox_X.Text
                Case "Memory Bank 7"
                    x(6) = txtbox_X.Text
                Case "Memory Bank 8"
                    x(7) = txtbox_X.Text
                Case "Memory Bank 9"
                    x(8) = txtbox_X.Text
                Case "Memory Bank 10"
                    x(9) = txtbox_X.Text
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same layout, "." expansion and storage rules as the X box, applied to the Y box and the y
    ''' array.
    ''' </summary>
    Private Sub txtbox_Y_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Y.TextChanged
        Dim tlen = txtbox_Y.TextLength
        FontCollection = New Drawing.Text.PrivateFontCollection
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        If tlen = 7 Then
            txtbox_Y.Font = New Drawing.Font(Break, 13.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Y.Location = New Point(178, 577)
        ElseIf tlen = 6 Then
            txtbox_Y.Font = New Drawing.Font(Break, 16, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Y.Location = New Point(178, 575)
        ElseIf tlen = 5 Then
            txtbox_Y.Font = New Drawing.Font(Break, 20.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Y.Location = New Point(178, 573)
        Else
            txtbox_Y.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Y.Location = New Point(178, 570)
        End If

        If txtbox_Y.Text = "." Then
            txtbox_Y.Text = "0.0"
        End If

        If txtbox_Y.Text <> "" Then
            Select Case combox_PT.Text
                Case "Memory Bank 1"
                    y(0) = txtbox_Y.Text
                Case "Memory Bank 2"
                    y(1) = txtbox_Y.Text
                Case "Memory Bank 3"
                    y(2) = txtbox_Y.Text
                Case "Memory Bank 4"
                    y(3) = txtbox_Y.Text
                Case "Memory Bank 5"
                    y(4) = txtbox_Y.Text
                Case "Memory Bank 6"
                    y(5) = txtbox_Y.Text
                Case "Memory Bank 7"
                    y(6) = txtbox_Y.Text
                Case "Memory Bank 8"
                    y(7) = txtbox_Y.Text
                Case "Memory Bank 9"
                    y(8) = txtbox_Y.Text
                Case "Memory Bank 10"
                    y(9) = txtbox_Y.Text
            End Select
        End If
    End Sub
    ''' <summary>
    ''' Same layout, "." expansion and storage rules as the X box, applied to the Z box and the z
    ''' array.
    ''' </summary>
    Private Sub txtbox_Z_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Z.TextChanged
        Dim tlen = txtbox_Z.TextLength
        FontCollection = New Drawing.Text.PrivateFontCollection
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        If tlen = 7 Then
            txtbox_Z.Font = New Drawing.Font(Break, 13.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Z.Location = New Point(289, 577)
        ElseIf tlen = 6 Then
            txtbox_Z.Font = New Drawing.Font(Break, 16, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Z.Location = New Point(289, 575)
        ElseIf tlen = 5 Then
            txtbox_Z.Font = New Drawing.Font(Break, 20.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Z.Location = New Point(289, 573)
        Else
            txtbox_Z.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Z.Location = New Point(289, 570)
        End If

        If txtbox_Z.Text = "." Then
            txtbox_Z.Text = "0.0"
        End If

        If txtbox_Z.Text <> "" Then
            Select Case combox_PT.Text
                Case "Memory Bank 1"
                    z(0) = txtbox_Z.Text
                Case "Memory Bank 2"
                    z(1) = txtbox_Z.Text
                Case "Memory Bank 3"
                    z(2) = txtbox_Z.Text
                Case "Memory Bank 4"
                    z(3) = txtbox_Z.Text
                Case "Memory Bank 5"
                    z(4) = txtbox_Z.Text
                Case "Memory Bank 6"
                    z(5) = txtbox_Z.Text
                Case "Memory Bank 7"
                    z(6) = txtbox_Z.Text
                Case "Memory Bank 8"
                    z(7) = txtbox_Z.Text
                Case "Memory Bank 9"
                    z(8) = txtbox_Z.Text
                Case "Memory Bank 10"
                    z(9) = txtbox_Z.Text
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Same length-based fonts and "." rule as the coordinates, with its own positions, storing
    ''' into the angle array.
    ''' </summary>
    Private Sub txtbox_Angle_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Angle.TextChanged
        Dim tlen = txtbox_Angle.TextLength
        FontCollection = New Drawing.Text.PrivateFontCollection
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        If tlen = 7 Then
            txtbox_Angle.Font = New Drawing.Font(Break, 13.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Angle.Location = New Point(289, 530)
        ElseIf tlen = 6 Then
            txtbox_Angle.Font = New Drawing.Font(Break, 16, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Angle.Location = New Point(289, 528)
        ElseIf tlen = 5 Then
            txtbox_Angle.Font = New Drawing.Font(Break, 20.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Angle.Location = New Point(289, 526)
        Else
            txtbox_Angle.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Angle.Location = New Point(289, 523)
        End If

        If txtbox_Angle.Text = "." Then
            txtbox_Angle.Text = "0.0"
        End If

        If txtbox_Angle.Text <> "" Then
            Select Case combox_PT.Text
                Case "Memory Bank 1"
                    angle(0) = txtbox_Angle.Text
                Case "Memory Bank 2"
                    angle(1) = txtbox_Angle.Text
                Case "Memory Bank 3"
                    angle(2) = txtbox_Angle.Text
                Case "Memory Bank 4"
                    angle(3) = txtbox_Angle.Text
                Case "Memory Bank 5"
                    angle(4) = txtbox_Angle.Text
                Case "Memory Bank 6"
                    angle(5) = txtbox_Angle.Text
                Case "Memory Bank 7"
                    angle(6) = txtbox_Angle.Text
                Case "Memory Bank 8"
                    angle(7) = txtbox_Angle.Text
                Case "Memory Bank 9"
                    angle(8) = txtbox_Angle.Text
                Case "Memory Bank 10"
                    angle(9) = txtbox_Angle.Text
            End Select
        End If
    End Sub

    ''' <summary>
    ''' Refits the name box by length, then stores the name in the selected bank unless another bank
    ''' already uses it. Lengths of 14 or more get 13.5 pt, 13 gets 14.5, 12 gets 17, 9 to 11 get
    ''' 18, and shorter names get 24. Unlike the coordinate boxes, an empty name is stored.
    ''' </summary>
    Private Sub txtbox_Name_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Name.TextChanged
        Dim tlen = txtbox_Name.TextLength
        FontCollection = New Drawing.Text.PrivateFontCollection
        FontCollection.AddFontFile(Application.StartupPath & "\BREAK.TTF")
        Break = FontCollection.Families(0)
        If tlen >= 14 Then
            txtbox_Name.Font = New Drawing.Font(Break, 13.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Name.Location = New Point(116, 625)
        ElseIf tlen = 13 Then
            txtbox_Name.Font = New Drawing.Font(Break, 14.5, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Name.Location = New Point(116, 623)
        ElseIf tlen = 12 Then
            txtbox_Name.Font = New Drawing.Font(Break, 17, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Name.Location = New Point(116, 621)
        ElseIf tlen >= 9 Then
            txtbox_Name.Font = New Drawing.Font(Break, 18, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Name.Location = New Point(116, 620)
        Else
            txtbox_Name.Font = New Drawing.Font(Break, 24, FontStyle.Bold, GraphicsUnit.Point, 0)
            txtbox_Name.Location = New Point(116, 619)
        End If
        Select Case combox_PT.Text
            Case "Memory Bank 1"
                For i As Integer = 0 To 9
                    ' The comparison ignores case and skips any text equal to this bank's current
                    ' name, which also covers the bank's own slot. Example: bank 1 is "Home" and
                    ' bank 3 is "Shop". Typing "shop" into bank 1 matches i = 2, so the message
                    ' names bank 3 and the text resets.
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(0).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        ' The reset re-enters this handler, which stores "Memory Bank 1". The loop
                        ' then continues with the reset text, and the line after the loop stores
                        ' it again.
                        txtbox_Name.Text = "Memory Bank 1"
                    End If
                Next
                mbname(0) = txtbox_Name.Text
            Case "Memory Bank 2"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(1).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 2"
                    End If
                Next
                mbname(1) = txtbox_Name.Text
            Case "Memory Bank 3"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(2).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 3"
                    End If
                Next
                mbname(2) = txtbox_Name.Text
            Case "Memory Bank 4"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(3).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 4"
                    End If
                Next
                mbname(3) = txtbox_Name.Text
            Case "Memory Bank 5"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(4).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 5"
                    End If
                Next
                mbname(4) = txtbox_Name.Text
            Case "Memory Bank 6"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(5).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 6"
                    End If
                Next
                mbname(5) = txtbox_Name.Text
            Case "Memory Bank 7"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(6).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 7"
                    End If
                Next
                mbname(6) = txtbox_Name.Text
            Case "Memory Bank 8"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(7).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 8"
                    End If
                Next
                mbname(7) = txtbox_Name.Text
            Case "Memory Bank 9"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(8).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 9"
                    End If
                Next
                mbname(8) = txtbox_Name.Text
            Case "Memory Bank 10"
                For i As Integer = 0 To 9
                    If txtbox_Name.Text.ToLower = mbname(i).ToLower And txtbox_Name.Text.ToLower <> mbname(9).ToLower Then
                        MsgBox("Name already exists in bank " + CStr(i + 1))
                        txtbox_Name.Text = "Memory Bank 10"
                    End If
                Next
                mbname(9) = txtbox_Name.Text
        End Select

    End Sub

    ''' <summary>
    ''' Each pair of On/Off images acts as one toggle. Clicking the visible image writes the
    ''' opposite value and swaps which image is shown and enabled, matching the states Form1_Load
    ''' sets.
    ''' </summary>
    Private Sub picbox_Water_On_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picbox_Water_On.Click
        Water = 0
        picbox_Water_On.Hide()
        picbox_Water_On.Enabled = False
        picbox_Water_Off.Show()
        picbox_Water_Off.Enabled = True
    End Sub

    Private Sub picbox_Water_Off_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picbox_Water_Off.Click
        Water = 1
        picbox_Water_Off.Hide()
        picbox_Water_Off.Enabled = False
        picbox_Water_On.Show()
        picbox_Water_On.Enabled = True
    End Sub

    Private Sub picbox_Fire_On_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picbox_Fire_On.Click
        Fire = 0
        picbox_Fire_On.Hide()
        picbox_Fire_On.Enabled = False
        picbox_Fire_Off.Show()
        picbox_Fire_Off.Enabled = True
    End Sub

    Private Sub picbox_Fire_Off_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picbox_Fire_Off.Click
        Fire = 1
        picbox_Fire_Off.Hide()
        picbox_Fire_Off.Enabled = False
        picbox_Fire_On.Show()
        picbox_Fire_On.Enabled = True
    End Sub

    ''' <summary>
    ''' Accepts only whole values 0 through 18 except 13. Any other value leaves the slot unchanged.
    ''' Example: typing "1" stores 1, and adding "3" makes "13", which is ignored, so the slot stays
    ''' 1.
    ''' </summary>
    Private Sub txtbox_Int_TextChanged(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtbox_Int.TextChanged
        If txtbox_Int.Text <> "" Then
            ' The KeyPress filter allows only digits, so CDbl sees an unsigned number here and
            ' CInt below gives the same whole value.
            If CDbl(txtbox_Int.Text) = 5 Or CDbl(txtbox_Int.Text) = 3 Or CDbl(txtbox_Int.Text) = 2 Or CDbl(txtbox_Int.Text) = 7 Or CDbl(txtbox_Int.Text) = 1 Or CDbl(txtbox_Int.Text) = 10 Or CDbl(txtbox_Int.Text) = 18 Or CDbl(txtbox_Int.Text) = 17 Or CDbl(txtbox_Int.Text) = 16 Or CDbl(txtbox_Int.Text) = 15 Or CDbl(txtbox_Int.Text) = 0 Or CDbl(txtbox_Int.Text) = 4 Or CDbl(txtbox_Int.Text) = 12 Or CDbl(txtbox_Int.Text) = 6 Or CDbl(txtbox_Int.Text) = 8 Or CDbl(txtbox_Int.Text) = 9 Or CDbl(txtbox_Int.Text) = 11 Or CDbl(txtbox_Int.Text) = 14 Then
                Select Case combox_PT.Text
                    Case "Memory Bank 1"
                        BankInteriors(0) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 2"
                        BankInteriors(1) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 3"
                        BankInteriors(2) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 4"
                        BankInteriors(3) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 5"
                        BankInteriors(4) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 6"
                        BankInteriors(5) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 7"
                        BankInteriors(6) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 8"
                        BankInteriors(7) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 9"
                        BankInteriors(8) = CInt(txtbox_Int.Text)
                    Case "Memory Bank 10"
                        BankInteriors(9) = CInt(txtbox_Int.Text)
                End Select
            End If
        End If

    End Sub

    ''' <summary>
    ''' Places Form2's default instance where this form is and swaps to it. This form is hidden, not
    ''' closed, so its shared fields keep their edits.
    ''' </summary>
    Private Sub picbox_Tools_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles picbox_Tools.Click
        Form2.Location = Me.Location
        Me.Hide()
        Form2.Show()
    End Sub

    ''' <summary>
    ''' Writes every setting and all ten banks from the shared fields to the INI. It is Public and
    ''' nothing in this class calls it, so edits stay in memory until a caller runs it.
    ''' </summary>
    Public Sub SaveThatBadBoy()

        ' The section here is spelled "Sonic", while Form1_Load and SecondChance use "SONIC".
        writeIni(File, "Sonic", "LEN", sonic)
        writeIni(File, "INTERIOR", "DETAILS", detail)
        writeIni(File, "HADS", "MIN", Min)
        writeIni(File, "HADS", "FIRE", Fire)
        writeIni(File, "HADS", "WATER", Water)
        writeIni(File, "DRUNK", "B_LIM_OFF", B_LIM_OFF)
        ' The ON limits are written as held in memory, which is twice the OFF values set through
        ' this class.
        writeIni(File, "DRUNK", "B_LIM_ON", B_LIM_ON)
        writeIni(File, "DRUNK", "N_LIM_OFF", N_LIM_OFF)
        writeIni(File, "DRUNK", "N_LIM_ON", N_LIM_ON)
        writeIni(File, "DRUNK", "V_LIM_OFF", V_LIM_OFF)
        writeIni(File, "DRUNK", "V_LIM_ON", V_LIM_ON)
        writeIni(File, "DRUNK", "C_LIM_OFF", C_LIM_OFF)
        writeIni(File, "DRUNK", "C_LIM_ON", C_LIM_ON)

        For i As Integer = 0 To 9
            writeIni(File, i + 1, "INTERIOR", BankInteriors(i))
            writeIni(File, i + 1, "name", mbname(i))
            writeIni(File, i + 1, "X", x(i))
            writeIni(File, i + 1, "Y", y(i))
            writeIni(File, i + 1, "Z", z(i))
            writeIni(File, i + 1, "ANGLE", angle(i))
        Next
    End Sub
    ''' <summary>
    ''' Asks for a name and sets bankid to the 1-based number of the first bank whose name matches,
    ''' ignoring case, or 0 when nothing matches or the input is empty. Example: input "shop" with
    ''' mbname(1) = "Shop" gives bankid 2.
    ''' </summary>
    Public Sub FindDaThing()
        ' InputBox returns an empty string when cancelled, which takes the bankid = 0 branch.
        target = InputBox("Enter the NAME belongs to the memory bank which you are trying to find:").ToUpper
        If target = "" Then
            bankid = 0
            GoTo skip
        End If

        For i As Integer = 0 To 9
            If mbname(i).ToUpper = target Then
                bankid = i + 1
                Exit For
            End If
            ' Runs only after a non-matching slot, so a match exits the loop before this reset can
            ' clear bankid.
            bankid = 0
        Next
skip:
    End Sub

    ''' <summary>
    ''' Recreates the settings file with defaults. CreateDirectory first ensures the CLEO folder
    ''' exists and succeeds if it already does. The ON defaults are twice their OFF partners,
    ''' consistent with the doubling elsewhere.
    ''' </summary>
    Public Sub SecondChance()
        My.Computer.FileSystem.CreateDirectory(Application.StartupPath & "\CLEO\")
        writeIni(File, "SONIC", "LEN", "20.0")
        writeIni(File, "INTERIOR", "DETAILS", 3)
        writeIni(File, "HADS", "MIN", 50)
        writeIni(File, "HADS", "FIRE", 0)
        writeIni(File, "HADS", "WATER", 0)
        writeIni(File, "DRUNK", "B_LIM_OFF", 65)
        writeIni(File, "DRUNK", "B_LIM_ON", 130)
        writeIni(File, "DRUNK", "N_LIM_OFF", 100)
        writeIni(File, "DRUNK", "N_LIM_ON", 200)
        writeIni(File, "DRUNK", "V_LIM_OFF", 200)
        writeIni(File, "DRUNK", "V_LIM_ON", 400)
        writeIni(File, "DRUNK", "C_LIM_OFF", 450)
        writeIni(File, "DRUNK", "C_LIM_ON", 900)

        For i As Integer = 0 To 9
            writeIni(File, i + 1, "INTERIOR", 0)
            ' Default names are "Memory Bank 1" to "Memory Bank 10". These are also the texts
            ' txtbox_Name_TextChanged restores after a duplicate.
            writeIni(File, i + 1, "name", "Memory Bank " & i + 1)
            writeIni(File, i + 1, "X", "0.0")
            writeIni(File, i + 1, "Y", "0.0")
            writeIni(File, i + 1, "Z", "0.0")
            writeIni(File, i + 1, "ANGLE", "0.0")
        Next
    End Sub

    ''' <summary>
    ''' Sorts the banks by name, ignoring case, with an exchange sort: each later slot whose name
    ''' sorts before slot lngI is swapped into lngI. Example: "b", "A", "c" becomes "A", "b", "c" on
    ''' the first outer pass.
    ''' </summary>
    Public Sub AnnoyingSorting()
        Dim lngI As Long
        Dim lngJ As Long
        Dim strTemp As String
        For lngI = LBound(mbname) To UBound(mbname)
            ' lngJ starts at lngI, and comparing a slot with itself never swaps, so that step is
            ' harmless.
            For lngJ = lngI To UBound(mbname)

                If UCase(mbname(lngJ)) < UCase(mbname(lngI)) Then
                    strTemp = mbname(lngI)
                    mbname(lngI) = mbname(lngJ)
                    mbname(lngJ) = strTemp

                    'INt An
                    strTemp = BankInteriors(lngI)
                    BankInteriors(lngI) = BankInteriors(lngJ)
                    BankInteriors(lngJ) = strTemp
                    strTemp = angle(lngI)
                    angle(lngI) = angle(lngJ)
                    angle(lngJ) = strTemp

                    'X Y Z 
                    strTemp = x(lngI)
                    x(lngI) = x(lngJ)
                    x(lngJ) = strTemp
                    strTemp = y(lngI)
                    y(lngI) = y(lngJ)
                    y(lngJ) = strTemp
                    strTemp = z(lngI)
                    z(lngI) = z(lngJ)
                    z(lngJ) = strTemp
                End If

            Next lngJ
        Next lngI

    End Sub

End Class
