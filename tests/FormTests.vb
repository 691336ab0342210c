Imports System.Reflection

''' <summary>
''' Each test drives the program's own default instances as the program joins them: Form1 loads a
''' temporary INI file when it is shown, and Form2 opens from Form1's tools picture.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' GetTempFileName creates an empty file at construction, and xUnit makes a new instance for
    ''' each test, so every test gets its own file, which Dispose deletes.
    ''' </summary>
    Private ReadOnly path As String = IO.Path.GetTempFileName()

    ''' <summary>
    ''' Bank i holds interior i, X "i.1", Y "i.2", Z "i.3", angle "i.4" and, unless names are given,
    ''' the name "Bank i". Each ON limit in the file is wrong on purpose: Load must compute it.
    ''' </summary>
    Private Shared Function Ini(Optional ByVal water As String = "0", Optional ByVal names As String() = Nothing) As String
        ' Pipes stand for line breaks until the final Replace. Every ON limit is written as 1, so
        ' any other value read back must have been computed from its OFF limit.
        Dim text As String = "[SONIC]|LEN=12.5|[INTERIOR]|DETAILS=2|[HADS]|MIN=75|FIRE=1|WATER=" & water & "|[DRUNK]|B_LIM_OFF=10|B_LIM_ON=1|N_LIM_OFF=20|N_LIM_ON=1|V_LIM_OFF=30|V_LIM_ON=1|C_LIM_OFF=40|C_LIM_ON=1|"
        For i As Integer = 1 To 10
            ' With no names given, i = 3 yields [3], INTERIOR=3, name=Bank 3, X=3.1, Y=3.2, Z=3.3
            ' and ANGLE=3.4. A names array maps its index 0 to bank 1, so it needs at least ten
            ' entries.
            text &= "[" & i & "]|INTERIOR=" & i & "|name=" & If(names Is Nothing, "Bank " & i, names(i - 1)) & "|X=" & i & ".1|Y=" & i & ".2|Z=" & i & ".3|ANGLE=" & i & ".4|"
        Next
        Return text.Replace("|", vbLf)
    End Function

    ''' <summary>
    ''' The shared temp file is overwritten before the form is rebuilt, so the new Form1 reads
    ''' exactly this text.
    ''' </summary>
    Private Function Load(ByVal text As String) As Form1
        IO.File.WriteAllText(path, text)
        Return Show()
    End Function

    ''' <summary>
    ''' A new default Form1 on the test's file, shown so that its Load runs.
    ''' </summary>
    Private Function Show() As Form1
        ' Clearing the default instance makes the next access through My.MyProject.Forms create a
        ' fresh Form1. Its Load then runs on Show, instead of reusing a form that has already
        ' loaded.
        My.MyProject.Forms.Form1 = Nothing
        ' File is set before the form is created and shown, because the form reads the file when
        ' it is shown.
        Form1.File = path
        My.MyProject.Forms.Form1.Show()
        Return My.MyProject.Forms.Form1
    End Function

    ''' <summary>
    ''' The protected On... methods of Control cannot be called from outside, so reflection invokes
    ''' them by name. This fires the same handlers a user action would, without a message loop. A
    ''' misspelt name leaves GetMethod returning Nothing and Invoke failing.
    ''' </summary>
    Private Shared Sub Raise(ByVal target As Control, ByVal name As String, ByVal e As EventArgs)
        GetType(Control).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>
    ''' Clicks Form1's tools picture, then returns the default Form2 that it shows.
    ''' </summary>
    Private Shared Function OpenForm2(ByVal f As Form1) As Form2
        ' Checking Visible ensures the click handler really showed Form2 before the default
        ' instance is handed back.
        Raise(f.picbox_Tools, "OnClick", EventArgs.Empty)
        Assert.True(My.MyProject.Forms.Form2.Visible)
        Return My.MyProject.Forms.Form2
    End Function

    Private Shared Sub ClickSave(ByVal f2 As Form2)
        ' OnMouseClick needs a MouseEventArgs, here a single left click at point (1, 1).
        Raise(f2.panel_Save, "OnMouseClick", New MouseEventArgs(MouseButtons.Left, 1, 1, 1, 0))
    End Sub

    ''' <summary>
    ''' Both default instances are cleared so the next test builds fresh forms rather than
    ''' inheriting this test's state.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        My.MyProject.Forms.Form2 = Nothing
        My.MyProject.Forms.Form1 = Nothing
        IO.File.Delete(path)
    End Sub

    <Fact>
    Public Sub LoadFillsTheFields()
        Dim f As Form1 = Load(Ini())
        Assert.Equal("12.5", f.txtbox_Sonic.Text)
        Assert.Equal("12.5", Form1.sonic)
        Assert.Equal(2, f.detail)
        Assert.Equal("75", f.txtbox_Min.Text)
        Assert.Equal(75, Form1.Min)
        ' The file gives FIRE=1 and WATER=0, so the Fire On and Water Off pictures are the visible
        ' ones.
        Assert.Equal({1, 0}, {Form1.Fire, Form1.Water})
        Assert.Equal({True, False, True, False}, {f.picbox_Fire_On.Visible, f.picbox_Fire_Off.Visible, f.picbox_Water_Off.Visible, f.picbox_Water_On.Visible})
        Assert.Equal({10, 20, 30, 40}, {Form1.B_LIM_OFF, Form1.N_LIM_OFF, Form1.V_LIM_OFF, Form1.C_LIM_OFF})
        ' Each ON limit is twice its OFF limit (10 gives 20, 40 gives 80), even though the file
        ' stores 1 for every one.
        Assert.Equal({20, 40, 60, 80}, {Form1.B_LIM_ON, Form1.N_LIM_ON, Form1.V_LIM_ON, Form1.C_LIM_ON})
        For b As Integer = 0 To 9
            ' Section [b + 1] lands at array index b, so the arrays are zero-based.
            Assert.Equal(b + 1, Form1.BankInteriors(b))
            Assert.Equal({"Bank " & b + 1, b + 1 & ".1", b + 1 & ".2", b + 1 & ".3", b + 1 & ".4"}, {Form1.mbname(b), Form1.x(b), Form1.y(b), Form1.z(b), Form1.angle(b)})
        Next
    End Sub

    <Fact>
    Public Sub SecondChanceWritesTheDefaultsThatLoadShows()
        ' With no file present, the expected list below is the whole file that SecondChance writes
        ' from scratch.
        IO.File.Delete(path)
        Form1.File = path
        My.MyProject.Forms.Form1.SecondChance()
        ' The defaults keep ON at double OFF: 65 gives 130, 100 gives 200, 200 gives 400 and 450
        ' gives 900.
        Dim expected As New List(Of String) From {"[SONIC]", "LEN=20.0", "[INTERIOR]", "DETAILS=3", "[HADS]", "MIN=50", "FIRE=0", "WATER=0", "[DRUNK]",
            "B_LIM_OFF=65", "B_LIM_ON=130", "N_LIM_OFF=100", "N_LIM_ON=200", "V_LIM_OFF=200", "V_LIM_ON=400", "C_LIM_OFF=450", "C_LIM_ON=900"}
        For i As Integer = 1 To 10
            expected.AddRange({"[" & i & "]", "INTERIOR=0", "name=Memory Bank " & i, "X=0.0", "Y=0.0", "Z=0.0", "ANGLE=0.0"})
        Next
        Assert.Equal(expected, IO.File.ReadAllLines(path))
        ' Showing a fresh form on the file just written ties the written defaults to the values
        ' the form displays.
        Dim f As Form1 = Show()
        Assert.Equal({"20.0", "50"}, {f.txtbox_Sonic.Text, f.txtbox_Min.Text})
        Assert.Equal(3, f.detail)
        Assert.Equal({130, 200, 400, 900}, {Form1.B_LIM_ON, Form1.N_LIM_ON, Form1.V_LIM_ON, Form1.C_LIM_ON})
        Assert.Equal("Memory Bank 10", Form1.mbname(9))
    End Sub

    <Fact>
    Public Sub SonicLengthKeepsTypedTextAndItsLastValue()
        Dim f As Form1 = Load(Ini())
        f.txtbox_Sonic.Text = "7.5"
        Assert.Equal("7.5", Form1.sonic)
        ' The test requires that a lone "." becomes "0." in the box and in the stored value, and
        ' that emptying the box keeps that last value.
        f.txtbox_Sonic.Text = "."
        Assert.Equal("0.", f.txtbox_Sonic.Text)
        Assert.Equal("0.", Form1.sonic)
        f.txtbox_Sonic.Text = ""
        Assert.Equal("0.", Form1.sonic)
    End Sub

    <Fact>
    Public Sub MinKeepsTypedNumberAndItsLastValue()
        Dim f As Form1 = Load(Ini())
        f.txtbox_Min.Text = "123"
        Assert.Equal(123, Form1.Min)
        f.txtbox_Min.Text = ""
        Assert.Equal(123, Form1.Min)
    End Sub

    <Fact>
    Public Sub FireAndWaterPicturesFlipTheirValues()
        ' This test pins that WATER=7 loads as 0.
        Dim f As Form1 = Load(Ini(water:="7"))
        Assert.Equal(0, Form1.Water)
        ' Each tuple pairs a toggle's pictures with a lambda, so the current shared value is read
        ' after every click and one loop body covers both toggles.
        Dim toggles = {(OffPicture:=f.picbox_Water_Off, OnPicture:=f.picbox_Water_On, Value:=Function() Form1.Water),
                       (OffPicture:=f.picbox_Fire_Off, OnPicture:=f.picbox_Fire_On, Value:=Function() Form1.Fire)}
        For Each t In toggles
            ' Fire loads as 1, so it is switched off first, bringing both toggles to the same
            ' start: value 0 with the Off picture visible.
            If t.Value() = 1 Then Raise(t.OnPicture, "OnClick", EventArgs.Empty)
            Assert.Equal({0, 1}, {t.Value(), If(t.OffPicture.Visible, 1, 0)})
            Raise(t.OffPicture, "OnClick", EventArgs.Empty)
            Assert.Equal({1, 1, 0}, {t.Value(), If(t.OnPicture.Visible, 1, 0), If(t.OffPicture.Visible, 1, 0)})
            Raise(t.OnPicture, "OnClick", EventArgs.Empty)
            Assert.Equal({0, 0, 1}, {t.Value(), If(t.OnPicture.Visible, 1, 0), If(t.OffPicture.Visible, 1, 0)})
        Next
    End Sub

    <Fact>
    Public Sub ShakeModeShowsAndSetsItsOwnLimits()
        Dim f As Form1 = Load(Ini())
        For m As Integer = 0 To 3
            ' Selecting mode m shows that mode's OFF limit from the file: 10 for m = 0, up to 40
            ' for m = 3.
            f.combox_Shake.SelectedIndex = m
            Assert.Equal(CStr((m + 1) * 10), f.txtbox_Shake.Text)
            f.txtbox_Shake.Text = CStr(100 + m)
            Dim offs As Integer() = {Form1.B_LIM_OFF, Form1.N_LIM_OFF, Form1.V_LIM_OFF, Form1.C_LIM_OFF}
            Dim ons As Integer() = {Form1.B_LIM_ON, Form1.N_LIM_ON, Form1.V_LIM_ON, Form1.C_LIM_ON}
            For k As Integer = 0 To 3
                ' Modes 0 through m have been overwritten with 100 + k, while later ones keep
                ' their file values. At m = 1 the OFF limits are {100, 101, 30, 40} and the ON
                ' limits {200, 202, 60, 80}.
                Dim expected As Integer = If(k <= m, 100 + k, (k + 1) * 10)
                Assert.Equal({expected, expected * 2}, {offs(k), ons(k)})
            Next
        Next
    End Sub

    <Fact>
    Public Sub BankShowsAndTakesItsOwnFields()
        Dim f As Form1 = Load(Ini())
        For b As Integer = 0 To 9
            f.combox_PT.SelectedIndex = b
            Assert.Equal({CStr(b + 1), b + 1 & ".4", b + 1 & ".1", b + 1 & ".2", b + 1 & ".3", "Bank " & b + 1},
                         {f.txtbox_Int.Text, f.txtbox_Angle.Text, f.txtbox_X.Text, f.txtbox_Y.Text, f.txtbox_Z.Text, f.txtbox_Name.Text})
            ' The assertion requires that typing 13 and then 19 leaves the stored interior at its
            ' loaded value, while 18 below is accepted for every bank.
            f.txtbox_Int.Text = "13"
            f.txtbox_Int.Text = "19"
            Assert.Equal(b + 1, Form1.BankInteriors(b))
            f.txtbox_Int.Text = "18"
            f.txtbox_Angle.Text = "-9.5"
            ' A "." in the X box is expected back as "0.0", unlike the sonic box, which keeps
            ' "0.".
            f.txtbox_X.Text = "."
            f.txtbox_Y.Text = "7"
            f.txtbox_Z.Text = "8"
            f.txtbox_Name.Text = "Place " & b
        Next
        For b As Integer = 0 To 9
            Assert.Equal(18, Form1.BankInteriors(b))
            Assert.Equal({"-9.5", "0.0", "7", "8", "Place " & b}, {Form1.angle(b), Form1.x(b), Form1.y(b), Form1.z(b), Form1.mbname(b)})
        Next
    End Sub

    <Fact>
    Public Sub SaveWritesChangesThatLoadReadsBack()
        Dim f As Form1 = Load(Ini())
        f.txtbox_Sonic.Text = "35"
        ' Mode 2 holds the V limits and bank index 1 is section [2], so the changes reach three
        ' different sections. An OFF limit of 250 should be saved with an ON limit of 500.
        f.combox_Shake.SelectedIndex = 2
        f.txtbox_Shake.Text = "250"
        f.combox_PT.SelectedIndex = 1
        f.txtbox_X.Text = "12.5"
        f.txtbox_Name.Text = "Home"
        ClickSave(OpenForm2(f))
        Dim lines As String() = IO.File.ReadAllLines(path)
        ' Exactly one [SONIC] line, matched ignoring case, shows that Save rewrote the existing
        ' section instead of appending another.
        Assert.Single(lines, Function(l) l.ToUpper() = "[SONIC]")
        ' The integer section 2 is converted to the string "2" when passed to ReadIni.
        Assert.Equal({"35", "250", "500", "12.5", "Home"}, {ReadIni(path, "SONIC", "LEN", ""), ReadIni(path, "DRUNK", "V_LIM_OFF", ""), ReadIni(path, "DRUNK", "V_LIM_ON", ""), ReadIni(path, 2, "X", ""), ReadIni(path, 2, "name", "")})
        Show()
        Assert.Equal({"35", "12.5", "Home"}, {Form1.sonic, Form1.x(1), Form1.mbname(1)})
        Assert.Equal(500, Form1.V_LIM_ON)
    End Sub

    <Fact>
    Public Sub SortOrdersNamesIgnoringCaseAndCarriesEachBank()
        Dim names As String() = {"delta", "Alpha", "charlie", "Bravo", "echo", "india", "Golf", "foxtrot", "juliet", "Hotel"}
        ' The names mix upper and lower case, so an ordinal order would put every capitalised name
        ' first; the expected order ignores case.
        Dim f As Form1 = Load(Ini(names:=names))
        f.AnnoyingSorting()
        Dim sorted As String() = {"Alpha", "Bravo", "charlie", "delta", "echo", "foxtrot", "Golf", "Hotel", "india", "juliet"}
        Assert.Equal(sorted, Form1.mbname)
        For k As Integer = 0 To 9
            ' Ini gives bank i the name names(i - 1), so a name's original bank is its array index
            ' plus 1. "Alpha" is at index 1, so index 0 must now hold interior 2 and fields "2.1"
            ' to "2.4".
            Dim bank As Integer = Array.IndexOf(names, sorted(k)) + 1
            Assert.Equal(bank, Form1.BankInteriors(k))
            Assert.Equal({bank & ".1", bank & ".2", bank & ".3", bank & ".4"}, {Form1.x(k), Form1.y(k), Form1.z(k), Form1.angle(k)})
        Next
    End Sub

    <Fact>
    Public Sub DetailTrackbarSetsTheLevelThatSaveWrites()
        Dim f As Form1 = Load(Ini())
        Dim f2 As Form2 = OpenForm2(f)
        ' The trackbar starts at 2 because the file has DETAILS=2.
        Assert.Equal(2, f2.trabar_Details.Value)
        f2.trabar_Details.Value = 0
        Assert.Equal(0, f.detail)
        ClickSave(f2)
        Assert.Equal("0", ReadIni(path, "INTERIOR", "DETAILS", ""))
    End Sub

    <Fact>
    Public Sub CryptIsUndoneByTheNegatedShift()
        Dim text As String = "EASTER EGG 42, GERONIMO!"
        Dim secret As String = Form2.crypt(text, 13)
        ' NotEqual only proves the shift changed something; the round trip with -13 must restore
        ' letters, digits, spaces and punctuation exactly.
        Assert.NotEqual(text, secret)
        Assert.Equal(text, Form2.crypt(secret, -13))
    End Sub

End Class
