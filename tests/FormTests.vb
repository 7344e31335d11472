''' <summary>
''' Drives the real frmMain as the program starts it: controls found by name, buttons clicked,
''' keys raised through the text box's KeyPress. No test takes a path that shows a MsgBox.
''' </summary>
Public Class FormTests
    Implements IDisposable

    ''' <summary>
    ''' xUnit builds a new instance of the class for each test, so each test starts on a fresh
    ''' frmMain with its starting texts and base choices, such as the error box holding "0".
    ''' </summary>
    Private ReadOnly form As New frmMain()

    Public Sub New()
        form.Show()
    End Sub

    ''' <summary>
    ''' Runs after each test, releasing the window and its controls so windows do not pile up across
    ''' tests.
    ''' </summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        form.Dispose()
    End Sub

    Private Function Find(Of T As Control)(ByVal name As String) As T
        ' The search goes into nested containers, so controls on the tab pages are found; a
        ' missing name makes the (0) index throw, and a control of another type makes CType throw.
        Return CType(form.Controls.Find(name, True)(0), T)
    End Function

    ' Raises KeyPress as a typed key does, then puts the key at the end of the box, in the box's
    ' casing as typing does, unless it is Enter.
    Private Sub Press(ByVal box As TextBox, ByVal key As Char)
        ' OnKeyPress is Protected, so it is reached by reflection on Control; invoking it raises
        ' KeyPress to whatever handlers the form attached to the box.
        GetType(Control).GetMethod("OnKeyPress", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Invoke(box, New Object() {New KeyPressEventArgs(key)})
        If key <> ControlChars.Cr Then
            ' A zero-length selection at the end makes Paste append instead of replacing selected
            ' text; Enter is left to the handlers alone, which EnterRunsTheLookUp relies on.
            box.Select(box.TextLength, 0)
            box.Paste(key)
        End If
    End Sub

    Private Sub LookUp(ByVal box As String, ByVal value As String)
        Find(Of TextBox)(box).Text = value
        ' The quality test selects its tab first and then clicks this same button.
        Find(Of Button)("cmdLookUp").PerformClick()
    End Sub

    <Fact>
    Public Sub StartShowsTheWindowWithItsIcon()
        Assert.True(form.Visible)
        Assert.Equal("OPC Look Up (www.sample-tools.example)", form.Text)
        Assert.NotNull(form.Icon)
    End Sub

    <Fact>
    Public Sub ErrorLookUpTakesHexAndDecimal()
        LookUp("txtErrorCode", "C0040001")
        Assert.Equal("OPC_E_INVALIDHANDLE", Find(Of TextBox)("txtErrorDefinition").Text)
        Assert.Contains("handle", Find(Of TextBox)("txtErrorDescription").Text)

        Find(Of RadioButton)("rdbErrorDec").Checked = True
        ' In decimal mode 262157 is 0x4000D, a positive success code; 12345 matches no case, so
        ' both fields get their not-found texts.
        LookUp("txtErrorCode", "262157")
        Assert.Equal("OPC_S_UNSUPPORTEDRATE", Find(Of TextBox)("txtErrorDefinition").Text)

        LookUp("txtErrorCode", "12345")
        Assert.Equal("No Error Code found", Find(Of TextBox)("txtErrorDefinition").Text)
        Assert.Equal("No Error Description found", Find(Of TextBox)("txtErrorDescription").Text)
    End Sub

    <Fact>
    Public Sub QualityLookUpUsesOnlyTheLowByte()
        Find(Of TabControl)("TabControl1").SelectedIndex = 1
        ' In hex mode 56 is 86, inside 64–127, so uncertain. 1C0 is 448; only its low byte 0xC0 =
        ' 192 is used, which gives GoodCascOk. Decimal 24 lies in 0–63, so bad.
        LookUp("txtQualityCode", "56")
        Assert.Equal("OPC_QUALITY_UNCERTAIN", Find(Of TextBox)("txtQualityDefinition").Text)
        Assert.EndsWith("UncertainEngineeringUnitsExceededHL)", Find(Of TextBox)("txtQualityDescription").Text)

        LookUp("txtQualityCode", "1C0")
        Assert.Equal("OPC_QUALITY_GOOD", Find(Of TextBox)("txtQualityDefinition").Text)
        Assert.EndsWith("= GoodCascOk)", Find(Of TextBox)("txtQualityDescription").Text)

        Find(Of RadioButton)("rdbQualityDec").Checked = True
        LookUp("txtQualityCode", "24")
        Assert.Equal("OPC_QUALITY_BAD", Find(Of TextBox)("txtQualityDefinition").Text)
        Assert.EndsWith("= BadCommFailure)", Find(Of TextBox)("txtQualityDescription").Text)
    End Sub

    <Fact>
    Public Sub ErrorBaseSwitchKeepsTheSign()
        Dim box As TextBox = Find(Of TextBox)("txtErrorCode")
        box.Text = "C0040001"
        Press(box, "-"c)
        Find(Of RadioButton)("rdbErrorDec").Checked = True
        ' 0xC0040001 is 3221487617; with bit 31 set the decimal shown is 3221487617 - 4294967296 =
        ' -1073479679, and switching back gives the same eight hex digits.
        Assert.Equal("-1073479679", box.Text)
        Find(Of RadioButton)("rdbErrorHex").Checked = True
        Assert.Equal("C0040001", box.Text)

        box.Text = "4000D"
        ' 0x4000D has bit 31 clear, so it converts to a positive 262157.
        Find(Of RadioButton)("rdbErrorDec").Checked = True
        Assert.Equal("262157", box.Text)
    End Sub

    <Fact>
    Public Sub QualityBaseSwitchConverts()
        Dim box As TextBox = Find(Of TextBox)("txtQualityCode")
        box.Text = "56"
        Find(Of RadioButton)("rdbQualityDec").Checked = True
        ' 0x56 = 5 × 16 + 6 = 86, and switching back restores 56.
        Assert.Equal("86", box.Text)
        Find(Of RadioButton)("rdbQualityHex").Checked = True
        Assert.Equal("56", box.Text)
    End Sub

    <Fact>
    Public Sub KeyFilterDropsKeysTheBaseDoesNotAllow()
        Dim box As TextBox = Find(Of TextBox)("txtErrorCode")
        ' The fresh box holds "0"; G is not a hex digit, so nothing is added, while A is.
        Press(box, "G"c)
        Assert.Equal("0", box.Text)
        Press(box, "A"c)
        Assert.Equal("0A", box.Text)

        Find(Of RadioButton)("rdbErrorDec").Checked = True
        ' After the switch "0A" reads as decimal 10; letters in either case are not decimal
        ' digits, in this box or in the quality box.
        Press(box, "B"c)
        Assert.Equal("10", box.Text)
        Press(box, "b"c)
        Assert.Equal("10", box.Text)
        Dim quality As TextBox = Find(Of TextBox)("txtQualityCode")
        Find(Of RadioButton)("rdbQualityDec").Checked = True
        Press(quality, "b"c)
        Assert.Equal("0", quality.Text)

        box.Text = ""
        ' Clearing the box disables the look-up button, and the next digit typed enables it again.
        Assert.False(Find(Of Button)("cmdLookUp").Enabled)
        Press(box, "7"c)
        Assert.True(Find(Of Button)("cmdLookUp").Enabled)
    End Sub

    <Fact>
    Public Sub EnterRunsTheLookUp()
        Dim box As TextBox = Find(Of TextBox)("txtErrorCode")
        box.Text = "80004005"
        ' Press skips the paste for Enter, so the look-up here comes only from the KeyPress
        ' handler; 80004005 is E_FAIL.
        Press(box, ControlChars.Cr)
        Assert.Equal("E_FAIL", Find(Of TextBox)("txtErrorDefinition").Text)
    End Sub

    <Fact>
    Public Sub AboutOpensTheAboutWindowAndOkClosesIt()
        Find(Of Button)("cmdAbout").PerformClick()
        ' OpenForms is indexed by the form's Name; cmdOK's handler calls Close, and the test
        ' expects the closed window to be disposed.
        Dim about As Form = Application.OpenForms("frmAbout")
        Assert.True(about.Visible)
        Assert.Equal("OPC Look Up", about.Controls.Find("lblName", False)(0).Text)
        CType(about.Controls.Find("cmdOK", False)(0), Button).PerformClick()
        Assert.True(about.IsDisposed)
    End Sub

    <Fact>
    Public Sub CloseClosesTheWindow()
        ' A closed window is no longer visible; Dispose still runs afterwards on the same
        ' instance.
        Find(Of Button)("cmdClose").PerformClick()
        Assert.False(form.Visible)
    End Sub
End Class
