Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Overloads Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents txtErrorDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtErrorDefinition As System.Windows.Forms.TextBox
    Friend WithEvents cmdLookUp As System.Windows.Forms.Button
    Friend WithEvents cmdClose As System.Windows.Forms.Button
    Friend WithEvents cmdAbout As System.Windows.Forms.Button
    Friend WithEvents rdbErrorHex As System.Windows.Forms.RadioButton
    Friend WithEvents rdbErrorDec As System.Windows.Forms.RadioButton
    Friend WithEvents txtErrorCode As System.Windows.Forms.TextBox
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents Panel11 As System.Windows.Forms.Panel
    Friend WithEvents Panel12 As System.Windows.Forms.Panel
    Friend WithEvents Panel13 As System.Windows.Forms.Panel
    Friend WithEvents Panel14 As System.Windows.Forms.Panel
    Friend WithEvents rdbQualityDec As System.Windows.Forms.RadioButton
    Friend WithEvents rdbQualityHex As System.Windows.Forms.RadioButton
    Friend WithEvents txtQualityDescription As System.Windows.Forms.TextBox
    Friend WithEvents txtQualityDefinition As System.Windows.Forms.TextBox
    Friend WithEvents txtQualityCode As System.Windows.Forms.TextBox

    'Required by the Windows Form Designer
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmMain))
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.txtErrorDescription = New System.Windows.Forms.TextBox()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.txtErrorDefinition = New System.Windows.Forms.TextBox()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.txtErrorCode = New System.Windows.Forms.TextBox()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.rdbErrorDec = New System.Windows.Forms.RadioButton()
        Me.rdbErrorHex = New System.Windows.Forms.RadioButton()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.Panel12 = New System.Windows.Forms.Panel()
        Me.txtQualityDescription = New System.Windows.Forms.TextBox()
        Me.Panel11 = New System.Windows.Forms.Panel()
        Me.txtQualityDefinition = New System.Windows.Forms.TextBox()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel14 = New System.Windows.Forms.Panel()
        Me.rdbQualityHex = New System.Windows.Forms.RadioButton()
        Me.rdbQualityDec = New System.Windows.Forms.RadioButton()
        Me.Panel13 = New System.Windows.Forms.Panel()
        Me.txtQualityCode = New System.Windows.Forms.TextBox()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.cmdLookUp = New System.Windows.Forms.Button()
        Me.cmdClose = New System.Windows.Forms.Button()
        Me.cmdAbout = New System.Windows.Forms.Button()
        Me.Panel1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.Panel12.SuspendLayout()
        Me.Panel11.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel14.SuspendLayout()
        Me.Panel13.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.SuspendLayout()
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.TabControl1)
        Me.Panel1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel1.DockPadding.Bottom = 45
        Me.Panel1.DockPadding.Left = 5
        Me.Panel1.DockPadding.Right = 5
        Me.Panel1.DockPadding.Top = 5
        Me.Panel1.Location = New System.Drawing.Point(0, 0)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(408, 232)
        Me.Panel1.TabIndex = 0
        '
        'TabControl1
        '
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        Me.TabControl1.Dock = System.Windows.Forms.DockStyle.Fill
        Me.TabControl1.Location = New System.Drawing.Point(5, 5)
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabControl1.Size = New System.Drawing.Size(398, 182)
        Me.TabControl1.TabIndex = 0
        Me.TabControl1.Tag = "0"
        '
        'TabPage1
        '
        Me.TabPage1.Controls.Add(Me.Panel6)
        Me.TabPage1.Controls.Add(Me.Panel5)
        Me.TabPage1.Controls.Add(Me.Panel4)
        Me.TabPage1.Controls.Add(Me.Panel3)
        Me.TabPage1.Location = New System.Drawing.Point(4, 25)
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.Size = New System.Drawing.Size(390, 153)
        Me.TabPage1.TabIndex = 0
        Me.TabPage1.Tag = "0"
        Me.TabPage1.Text = "Error"
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.txtErrorDescription)
        Me.Panel6.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel6.DockPadding.All = 5
        Me.Panel6.Location = New System.Drawing.Point(56, 64)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(334, 89)
        Me.Panel6.TabIndex = 3
        '
        'txtErrorDescription
        '
        Me.txtErrorDescription.BackColor = System.Drawing.SystemColors.GrayText
        Me.txtErrorDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtErrorDescription.Location = New System.Drawing.Point(5, 5)
        Me.txtErrorDescription.Multiline = True
        Me.txtErrorDescription.Name = "txtErrorDescription"
        Me.txtErrorDescription.Size = New System.Drawing.Size(324, 79)
        Me.txtErrorDescription.TabIndex = 0
        Me.txtErrorDescription.Text = "Description"
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.txtErrorDefinition)
        Me.Panel5.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel5.DockPadding.All = 5
        Me.Panel5.Location = New System.Drawing.Point(56, 32)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(334, 32)
        Me.Panel5.TabIndex = 2
        '
        'txtErrorDefinition
        '
        Me.txtErrorDefinition.BackColor = System.Drawing.SystemColors.GrayText
        Me.txtErrorDefinition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtErrorDefinition.Location = New System.Drawing.Point(5, 5)
        Me.txtErrorDefinition.Name = "txtErrorDefinition"
        Me.txtErrorDefinition.Size = New System.Drawing.Size(324, 22)
        Me.txtErrorDefinition.TabIndex = 0
        Me.txtErrorDefinition.Text = "Define"
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.Panel8)
        Me.Panel4.Controls.Add(Me.Panel7)
        Me.Panel4.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel4.DockPadding.All = 5
        Me.Panel4.Location = New System.Drawing.Point(56, 0)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(334, 32)
        Me.Panel4.TabIndex = 1
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.txtErrorCode)
        Me.Panel8.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel8.Location = New System.Drawing.Point(5, 5)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(140, 22)
        Me.Panel8.TabIndex = 2
        '
        'txtErrorCode
        '
        Me.txtErrorCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtErrorCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtErrorCode.Location = New System.Drawing.Point(0, 0)
        Me.txtErrorCode.Name = "txtErrorCode"
        Me.txtErrorCode.Size = New System.Drawing.Size(140, 22)
        Me.txtErrorCode.TabIndex = 0
        Me.txtErrorCode.Text = "0"
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.rdbErrorDec)
        Me.Panel7.Controls.Add(Me.rdbErrorHex)
        Me.Panel7.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel7.DockPadding.Left = 5
        Me.Panel7.Location = New System.Drawing.Point(145, 5)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(184, 22)
        Me.Panel7.TabIndex = 1
        '
        'rdbErrorDec
        '
        Me.rdbErrorDec.Dock = System.Windows.Forms.DockStyle.Right
        Me.rdbErrorDec.Location = New System.Drawing.Point(112, 0)
        Me.rdbErrorDec.Name = "rdbErrorDec"
        Me.rdbErrorDec.Size = New System.Drawing.Size(72, 22)
        Me.rdbErrorDec.TabIndex = 1
        Me.rdbErrorDec.Text = "Decimal"
        '
        'rdbErrorHex
        '
        Me.rdbErrorHex.Checked = True
        Me.rdbErrorHex.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbErrorHex.Location = New System.Drawing.Point(5, 0)
        Me.rdbErrorHex.Name = "rdbErrorHex"
        Me.rdbErrorHex.Size = New System.Drawing.Size(104, 22)
        Me.rdbErrorHex.TabIndex = 0
        Me.rdbErrorHex.TabStop = True
        Me.rdbErrorHex.Text = "Hexadecimal"
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.Label3)
        Me.Panel3.Controls.Add(Me.Label2)
        Me.Panel3.Controls.Add(Me.Label1)
        Me.Panel3.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel3.DockPadding.All = 5
        Me.Panel3.Location = New System.Drawing.Point(0, 0)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(56, 153)
        Me.Panel3.TabIndex = 0
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(8, 72)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(35, 18)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Text:"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(8, 40)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(38, 18)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Error:"
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(8, 8)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(43, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Value:"
        '
        'TabPage2
        '
        Me.TabPage2.Controls.Add(Me.Panel12)
        Me.TabPage2.Controls.Add(Me.Panel11)
        Me.TabPage2.Controls.Add(Me.Panel10)
        Me.TabPage2.Controls.Add(Me.Panel9)
        Me.TabPage2.Location = New System.Drawing.Point(4, 25)
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.Size = New System.Drawing.Size(390, 153)
        Me.TabPage2.TabIndex = 1
        Me.TabPage2.Tag = "1"
        Me.TabPage2.Text = "Quality"
        '
        'Panel12
        '
        Me.Panel12.Controls.Add(Me.txtQualityDescription)
        Me.Panel12.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel12.DockPadding.All = 5
        Me.Panel12.Location = New System.Drawing.Point(56, 64)
        Me.Panel12.Name = "Panel12"
        Me.Panel12.Size = New System.Drawing.Size(334, 89)
        Me.Panel12.TabIndex = 3
        '
        'txtQualityDescription
        '
        Me.txtQualityDescription.BackColor = System.Drawing.SystemColors.GrayText
        Me.txtQualityDescription.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQualityDescription.Location = New System.Drawing.Point(5, 5)
        Me.txtQualityDescription.Multiline = True
        Me.txtQualityDescription.Name = "txtQualityDescription"
        Me.txtQualityDescription.Size = New System.Drawing.Size(324, 79)
        Me.txtQualityDescription.TabIndex = 0
        Me.txtQualityDescription.Text = "Description"
        '
        'Panel11
        '
        Me.Panel11.Controls.Add(Me.txtQualityDefinition)
        Me.Panel11.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel11.DockPadding.All = 5
        Me.Panel11.Location = New System.Drawing.Point(56, 32)
        Me.Panel11.Name = "Panel11"
        Me.Panel11.Size = New System.Drawing.Size(334, 32)
        Me.Panel11.TabIndex = 2
        '
        'txtQualityDefinition
        '
        Me.txtQualityDefinition.BackColor = System.Drawing.SystemColors.GrayText
        Me.txtQualityDefinition.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQualityDefinition.Location = New System.Drawing.Point(5, 5)
        Me.txtQualityDefinition.Name = "txtQualityDefinition"
        Me.txtQualityDefinition.Size = New System.Drawing.Size(324, 22)
        Me.txtQualityDefinition.TabIndex = 0
        Me.txtQualityDefinition.Text = "Define"
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Panel14)
        Me.Panel10.Controls.Add(Me.Panel13)
        Me.Panel10.Dock = System.Windows.Forms.DockStyle.Top
        Me.Panel10.DockPadding.All = 5
        Me.Panel10.Location = New System.Drawing.Point(56, 0)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(334, 32)
        Me.Panel10.TabIndex = 1
        '
        'Panel14
        '
        Me.Panel14.Controls.Add(Me.rdbQualityHex)
        Me.Panel14.Controls.Add(Me.rdbQualityDec)
        Me.Panel14.Dock = System.Windows.Forms.DockStyle.Right
        Me.Panel14.DockPadding.Left = 5
        Me.Panel14.Location = New System.Drawing.Point(145, 5)
        Me.Panel14.Name = "Panel14"
        Me.Panel14.Size = New System.Drawing.Size(184, 22)
        Me.Panel14.TabIndex = 1
        '
        'rdbQualityHex
        '
        Me.rdbQualityHex.Checked = True
        Me.rdbQualityHex.Dock = System.Windows.Forms.DockStyle.Left
        Me.rdbQualityHex.Location = New System.Drawing.Point(5, 0)
        Me.rdbQualityHex.Name = "rdbQualityHex"
        Me.rdbQualityHex.Size = New System.Drawing.Size(107, 22)
        Me.rdbQualityHex.TabIndex = 1
        Me.rdbQualityHex.TabStop = True
        Me.rdbQualityHex.Text = "Hexadecimal"
        '
        'rdbQualityDec
        '
        Me.rdbQualityDec.Dock = System.Windows.Forms.DockStyle.Right
        Me.rdbQualityDec.Location = New System.Drawing.Point(112, 0)
        Me.rdbQualityDec.Name = "rdbQualityDec"
        Me.rdbQualityDec.Size = New System.Drawing.Size(72, 22)
        Me.rdbQualityDec.TabIndex = 0
        Me.rdbQualityDec.Text = "Decimal"
        '
        'Panel13
        '
        Me.Panel13.Controls.Add(Me.txtQualityCode)
        Me.Panel13.Dock = System.Windows.Forms.DockStyle.Fill
        Me.Panel13.DockPadding.Right = 184
        Me.Panel13.Location = New System.Drawing.Point(5, 5)
        Me.Panel13.Name = "Panel13"
        Me.Panel13.Size = New System.Drawing.Size(324, 22)
        Me.Panel13.TabIndex = 0
        '
        'txtQualityCode
        '
        Me.txtQualityCode.CharacterCasing = System.Windows.Forms.CharacterCasing.Upper
        Me.txtQualityCode.Dock = System.Windows.Forms.DockStyle.Fill
        Me.txtQualityCode.Location = New System.Drawing.Point(0, 0)
        Me.txtQualityCode.Name = "txtQualityCode"
        Me.txtQualityCode.Size = New System.Drawing.Size(140, 22)
        Me.txtQualityCode.TabIndex = 0
        Me.txtQualityCode.Text = "0"
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label4)
        Me.Panel9.Controls.Add(Me.Label5)
        Me.Panel9.Controls.Add(Me.Label6)
        Me.Panel9.Dock = System.Windows.Forms.DockStyle.Left
        Me.Panel9.Location = New System.Drawing.Point(0, 0)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(56, 153)
        Me.Panel9.TabIndex = 0
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(8, 72)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(35, 18)
        Me.Label4.TabIndex = 5
        Me.Label4.Text = "Text:"
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(8, 40)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(50, 18)
        Me.Label5.TabIndex = 4
        Me.Label5.Text = "Quality:"
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(8, 8)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(43, 18)
        Me.Label6.TabIndex = 3
        Me.Label6.Text = "Value:"
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.cmdLookUp)
        Me.Panel2.Controls.Add(Me.cmdClose)
        Me.Panel2.Controls.Add(Me.cmdAbout)
        Me.Panel2.Dock = System.Windows.Forms.DockStyle.Bottom
        Me.Panel2.DockPadding.All = 5
        Me.Panel2.Location = New System.Drawing.Point(0, 192)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(408, 40)
        Me.Panel2.TabIndex = 2
        '
        'cmdLookUp
        '
        Me.cmdLookUp.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdLookUp.Location = New System.Drawing.Point(91, 5)
        Me.cmdLookUp.Name = "cmdLookUp"
        Me.cmdLookUp.Size = New System.Drawing.Size(104, 30)
        Me.cmdLookUp.TabIndex = 2
        Me.cmdLookUp.Text = "Look Up"
        '
        'cmdClose
        '
        Me.cmdClose.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdClose.Location = New System.Drawing.Point(195, 5)
        Me.cmdClose.Name = "cmdClose"
        Me.cmdClose.Size = New System.Drawing.Size(104, 30)
        Me.cmdClose.TabIndex = 1
        Me.cmdClose.Text = "Close"
        '
        'cmdAbout
        '
        Me.cmdAbout.Dock = System.Windows.Forms.DockStyle.Right
        Me.cmdAbout.Location = New System.Drawing.Point(299, 5)
        Me.cmdAbout.Name = "cmdAbout"
        Me.cmdAbout.Size = New System.Drawing.Size(104, 30)
        Me.cmdAbout.TabIndex = 0
        Me.cmdAbout.Text = "About"
        '
        'frmMain
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(6, 15)
        Me.ClientSize = New System.Drawing.Size(408, 232)
        Me.Controls.Add(Me.Panel2)
        Me.Controls.Add(Me.Panel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.MaximizeBox = False
        Me.MinimumSize = New System.Drawing.Size(416, 272)
        Me.Name = "frmMain"
        Me.Text = "OPC Look Up (www.sample-tools.example)"
        Me.Panel1.ResumeLayout(False)
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.Panel6.ResumeLayout(False)
        Me.Panel5.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel8.ResumeLayout(False)
        Me.Panel7.ResumeLayout(False)
        Me.Panel3.ResumeLayout(False)
        Me.TabPage2.ResumeLayout(False)
        Me.Panel12.ResumeLayout(False)
        Me.Panel11.ResumeLayout(False)
        Me.Panel10.ResumeLayout(False)
        Me.Panel14.ResumeLayout(False)
        Me.Panel13.ResumeLayout(False)
        Me.Panel9.ResumeLayout(False)
        Me.Panel2.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
