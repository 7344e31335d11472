' Lets the user enter an error code or a quality code in hex or decimal, converts the entry when
' the base option is switched, and looks up its definition and description through OPCErrorCodes
' and OPCQualityCodes. Each KeyPress records the typed character in lastKey, and the matching
' TextChanged handler then strips that character if it is not a digit of the current base, so both
' boxes share one filter state. Enter or the look-up button runs cmdLookUp_Click, which reads the
' tab's Tag to choose which box to parse. Conversion failures are caught by On Error and shown in
' a message box.
Option Explicit On 

Public Class frmMain

    Private bHexError, bDecError As Boolean
    ''' <summary>
    ''' Last character typed in either code box, tested and removed by the TextChanged handlers. The
    ''' initial "0" passes both the hex and the decimal filter.
    ''' </summary>
    Private lastKey As Char = "0"

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    Private Sub rdbErrorHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbErrorHex.CheckedChanged
        On Error GoTo Ender
        ' A base switch raises CheckedChanged on both buttons, so this acts only once the decimal
        ' button is off, and only on text that parses as a number.
        If rdbErrorDec.Checked = False And IsNumeric(txtErrorCode.Text) Then
            txtErrorCode.Text = Hex(txtErrorCode.Text)
        End If
        Exit Sub
Ender:
        txtErrorCode.Text = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub rdbErrorDec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbErrorDec.CheckedChanged
        On Error GoTo Ender
        If rdbErrorHex.Checked = False Then
            ' The converted text was not typed, so the last key typed (a "-" say) must not filter it.
            lastKey = "0"
            ' Bit 31 set marks a negative 32-bit code: "80004005" reads as 2147500037, and
            ' subtracting 2^32 gives -2147467259. &H80000000 is a negative Integer widened to
            ' Long, so the And keeps bit 31 and every higher bit.
            If (CType("&H" & txtErrorCode.Text, Long) And &H80000000) > 0 Then
                txtErrorCode.Text = CType("&H" & txtErrorCode.Text, Long) - &H100000000L
            Else
                txtErrorCode.Text = CType("&H" & txtErrorCode.Text, Long)
            End If
        End If

        Exit Sub
Ender:
        txtErrorCode.Text = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub rdbQualityHex_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbQualityHex.CheckedChanged
        On Error GoTo Ender
        If rdbQualityDec.Checked = False And IsNumeric(txtQualityCode.Text) Then
            txtQualityCode.Text = Hex(txtQualityCode.Text)
        End If
        Exit Sub
Ender:
        txtQualityCode.Text = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub rdbQualityDec_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rdbQualityDec.CheckedChanged
        On Error GoTo Ender
        If rdbQualityHex.Checked = False Then
            ' The hex text is read straight as a Long, with none of the 32-bit sign adjustment the
            ' error code gets.
            txtQualityCode.Text = CType("&H" & txtQualityCode.Text, Long)
        End If
        Exit Sub
Ender:
        txtQualityCode.Text = 0
        MsgBox(Err.Description, MsgBoxStyle.Critical, Me.Text)
    End Sub

    Private Sub cmdLookUp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdLookUp.Click
        On Error GoTo Ender

        Dim objError As New OPCErrorCodes
        Dim objQuality As New OPCQualityCodes
        Dim code As Long
        Dim qualityCode As Long

        ' The selected tab's Tag picks the code kind: 0 for errors, 1 for quality; any other Tag
        ' does nothing.
        Select Case TabControl1.SelectedTab.Tag
            Case 0
                ' Outputs are cleared first so that, if parsing fails and jumps to Ender, no stale
                ' result stays beside the new code.
                txtErrorDefinition.Text = ""
                txtErrorDescription.Text = ""
                If rdbErrorHex.Checked Then
                    ' Same sign rule as rdbErrorDec_CheckedChanged, so the hex and decimal forms
                    ' of one code look up the same value.
                    If (CType("&H" & txtErrorCode.Text, Long) And &H80000000) > 0 Then
                        code = CType("&H" & txtErrorCode.Text, Long) - &H100000000L
                    Else
                        code = CType("&H" & txtErrorCode.Text, Long)
                    End If

                Else
                    code = CType(txtErrorCode.Text, Long)
                End If
                txtErrorDefinition.Text = objError.GetErrorDefinition(code)
                txtErrorDescription.Text = objError.GetErrorDescription(code)
                ' Selecting the entry lets the next typing replace it.
                txtErrorCode.SelectAll()

            Case 1
                txtQualityDefinition.Text = ""
                txtQualityDescription.Text = ""
                If rdbQualityHex.Checked Then
                    qualityCode = CType("&H" & txtQualityCode.Text, Long)
                Else
                    qualityCode = CType(txtQualityCode.Text, Long)
                End If
                ' Only the low byte is looked up: 0x1C0 becomes 0xC0 (192).
                qualityCode = qualityCode And &HFF
                txtQualityDefinition.Text = objQuality.GetQualityDefinition(qualityCode)
                txtQualityDescription.Text = objQuality.GetQualityDescription(qualityCode)
                txtQualityCode.SelectAll()

        End Select

        Exit Sub
Ender:
        MsgBox(Err.Description, MsgBoxStyle.Critical)

    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        Me.Close()
    End Sub

    Private Sub cmdAbout_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdAbout.Click
        Dim fmAbout As Form = New frmAbout()

        fmAbout.Show()
    End Sub

    Private Sub txtErrorCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtErrorCode.KeyPress
        ' KeyPress comes before the text changes, so TextChanged sees this key in lastKey.
        lastKey = e.KeyChar
        If ControlChars.Cr = e.KeyChar Then
            Call cmdLookUp_Click(sender, e)
        End If
    End Sub

    Private Sub txtQualityCode_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtQualityCode.KeyPress
        lastKey = e.KeyChar
        If ControlChars.Cr = e.KeyChar Then
            Call cmdLookUp_Click(sender, e)
        End If
    End Sub

    Private Sub txtErrorCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtErrorCode.TextChanged
        ' The box's CharacterCasing is Upper, so a typed letter stands in it upper-cased.
        lastKey = Char.ToUpper(lastKey)
        If rdbErrorHex.Checked Then
            If (lastKey >= "A"c And lastKey <= "F"c) Or (lastKey >= "0"c And lastKey <= "9"c) Then
                bHexError = False
            Else
                bHexError = True
                ' Replace drops every occurrence of the rejected character, not only the one just
                ' typed.
                txtErrorCode.Text = txtErrorCode.Text.Replace(CType(lastKey, String), "")
            End If
        Else
            ' Decimal mode accepts digits only, so a typed minus sign is removed; negative values
            ' reach the box only through base conversion.
            If lastKey < "0"c Or lastKey > "9"c Then
                bDecError = True
                txtErrorCode.Text = txtErrorCode.Text.Replace(CType(lastKey, String), "")
            End If
        End If
        ' The lookup button serves both tabs and follows whichever box changed last; an empty box
        ' disables it.
        If txtErrorCode.Text = "" Then
            cmdLookUp.Enabled = False
        Else
            cmdLookUp.Enabled = True
        End If

    End Sub

    Private Sub txtQualityCode_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtQualityCode.TextChanged
        ' Same filter as the error box, sharing the same lastKey and flag fields.
        lastKey = Char.ToUpper(lastKey)
        If rdbQualityHex.Checked Then
            If (lastKey >= "A"c And lastKey <= "F"c) Or (lastKey >= "0"c And lastKey <= "9"c) Then
                bHexError = False
            Else
                bHexError = True
                txtQualityCode.Text = txtQualityCode.Text.Replace(CType(lastKey, String), "")
            End If
        Else
            If lastKey < "0"c Or lastKey > "9"c Then
                bDecError = True
                txtQualityCode.Text = txtQualityCode.Text.Replace(CType(lastKey, String), "")
            End If
        End If
        If txtQualityCode.Text = "" Then
            cmdLookUp.Enabled = False
        Else
            cmdLookUp.Enabled = True
        End If
    End Sub
End Class
