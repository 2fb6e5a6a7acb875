Option Strict Off
Option Explicit On
Partial Class frmSign
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal Disposing As Boolean)
        If Disposing Then
            If Not components Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(Disposing)
    End Sub
    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cmdSigString As System.Windows.Forms.Button
    Friend WithEvents AxSigPlus1 As AxSIGPLUSLib.AxSigPlus
    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSign))
        Me.AxSigPlus1 = New AxSIGPLUSLib.AxSigPlus
        Me.cmdStart = New System.Windows.Forms.Button
        Me.cmdClear = New System.Windows.Forms.Button
        Me.cmdSave = New System.Windows.Forms.Button
        Me.AxCommonDialog1 = New AxMSComDlg.AxCommonDialog
        Me.cmdLoad = New System.Windows.Forms.Button
        Me.cmdImage = New System.Windows.Forms.Button
        Me.cmdCancel = New System.Windows.Forms.Button
        Me.GroupBox1 = New System.Windows.Forms.GroupBox
        Me.GroupBox2 = New System.Windows.Forms.GroupBox
        Me.rdoCompress2 = New System.Windows.Forms.RadioButton
        Me.rdoCompress1 = New System.Windows.Forms.RadioButton
        Me.txtEncrypt = New System.Windows.Forms.TextBox
        Me.GroupBox3 = New System.Windows.Forms.GroupBox
        Me.rdoEncrypt2 = New System.Windows.Forms.RadioButton
        Me.rdoEncrypt1 = New System.Windows.Forms.RadioButton
        Me.Label1 = New System.Windows.Forms.Label
        Me.cmdSigString = New System.Windows.Forms.Button
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.AxCommonDialog1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.GroupBox3.SuspendLayout()
        Me.SuspendLayout()
        '
        'AxSigPlus1
        '
        Me.AxSigPlus1.Enabled = True
        Me.AxSigPlus1.Location = New System.Drawing.Point(8, 8)
        Me.AxSigPlus1.Name = "AxSigPlus1"
        Me.AxSigPlus1.OcxState = CType(resources.GetObject("AxSigPlus1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSigPlus1.Size = New System.Drawing.Size(280, 104)
        Me.AxSigPlus1.TabIndex = 0
        '
        'cmdStart
        '
        Me.cmdStart.Location = New System.Drawing.Point(8, 128)
        Me.cmdStart.Name = "cmdStart"
        Me.cmdStart.Size = New System.Drawing.Size(72, 32)
        Me.cmdStart.TabIndex = 1
        Me.cmdStart.Text = "Sign"
        '
        'cmdClear
        '
        Me.cmdClear.Location = New System.Drawing.Point(8, 176)
        Me.cmdClear.Name = "cmdClear"
        Me.cmdClear.Size = New System.Drawing.Size(72, 32)
        Me.cmdClear.TabIndex = 2
        Me.cmdClear.Text = "Clear"
        '
        'cmdSave
        '
        Me.cmdSave.Location = New System.Drawing.Point(104, 128)
        Me.cmdSave.Name = "cmdSave"
        Me.cmdSave.Size = New System.Drawing.Size(88, 32)
        Me.cmdSave.TabIndex = 3
        Me.cmdSave.Text = "Save Sig File"
        '
        'AxCommonDialog1
        '
        Me.AxCommonDialog1.Enabled = True
        Me.AxCommonDialog1.Name = "AxCommonDialog1"
        Me.AxCommonDialog1.OcxState = CType(resources.GetObject("AxCommonDialog1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxCommonDialog1.Size = New System.Drawing.Size(32, 32)
        Me.AxCommonDialog1.TabIndex = 4
        '
        'cmdLoad
        '
        Me.cmdLoad.Location = New System.Drawing.Point(104, 176)
        Me.cmdLoad.Name = "cmdLoad"
        Me.cmdLoad.Size = New System.Drawing.Size(88, 32)
        Me.cmdLoad.TabIndex = 5
        Me.cmdLoad.Text = "Load Sig File"
        '
        'cmdImage
        '
        Me.cmdImage.Location = New System.Drawing.Point(216, 128)
        Me.cmdImage.Name = "cmdImage"
        Me.cmdImage.Size = New System.Drawing.Size(72, 32)
        Me.cmdImage.TabIndex = 6
        Me.cmdImage.Text = "Save Image"
        '
        'cmdCancel
        '
        Me.cmdCancel.Location = New System.Drawing.Point(216, 176)
        Me.cmdCancel.Name = "cmdCancel"
        Me.cmdCancel.Size = New System.Drawing.Size(72, 32)
        Me.cmdCancel.TabIndex = 7
        Me.cmdCancel.Text = "Close"
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox2, Me.txtEncrypt, Me.GroupBox3, Me.Label1, Me.cmdSigString})
        Me.GroupBox1.Location = New System.Drawing.Point(296, 0)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Size = New System.Drawing.Size(120, 208)
        Me.GroupBox1.TabIndex = 8
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "SigString Passing"
        '
        'GroupBox2
        '
        Me.GroupBox2.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoCompress2, Me.rdoCompress1})
        Me.GroupBox2.Location = New System.Drawing.Point(8, 144)
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.Size = New System.Drawing.Size(104, 56)
        Me.GroupBox2.TabIndex = 18
        Me.GroupBox2.TabStop = False
        Me.GroupBox2.Text = "Compression"
        '
        'rdoCompress2
        '
        Me.rdoCompress2.Location = New System.Drawing.Point(8, 32)
        Me.rdoCompress2.Name = "rdoCompress2"
        Me.rdoCompress2.Size = New System.Drawing.Size(88, 16)
        Me.rdoCompress2.TabIndex = 1
        Me.rdoCompress2.Text = "Mode 2"
        '
        'rdoCompress1
        '
        Me.rdoCompress1.Checked = True
        Me.rdoCompress1.Location = New System.Drawing.Point(8, 16)
        Me.rdoCompress1.Name = "rdoCompress1"
        Me.rdoCompress1.Size = New System.Drawing.Size(80, 16)
        Me.rdoCompress1.TabIndex = 0
        Me.rdoCompress1.TabStop = True
        Me.rdoCompress1.Text = "Mode 1"
        '
        'txtEncrypt
        '
        Me.txtEncrypt.Location = New System.Drawing.Point(8, 64)
        Me.txtEncrypt.Name = "txtEncrypt"
        Me.txtEncrypt.Size = New System.Drawing.Size(96, 20)
        Me.txtEncrypt.TabIndex = 17
        Me.txtEncrypt.Text = ""
        '
        'GroupBox3
        '
        Me.GroupBox3.Controls.AddRange(New System.Windows.Forms.Control() {Me.rdoEncrypt2, Me.rdoEncrypt1})
        Me.GroupBox3.Location = New System.Drawing.Point(8, 88)
        Me.GroupBox3.Name = "GroupBox3"
        Me.GroupBox3.Size = New System.Drawing.Size(104, 56)
        Me.GroupBox3.TabIndex = 16
        Me.GroupBox3.TabStop = False
        Me.GroupBox3.Text = "Encryption"
        '
        'rdoEncrypt2
        '
        Me.rdoEncrypt2.Location = New System.Drawing.Point(8, 32)
        Me.rdoEncrypt2.Name = "rdoEncrypt2"
        Me.rdoEncrypt2.Size = New System.Drawing.Size(80, 16)
        Me.rdoEncrypt2.TabIndex = 1
        Me.rdoEncrypt2.Text = "Mode 2"
        '
        'rdoEncrypt1
        '
        Me.rdoEncrypt1.Checked = True
        Me.rdoEncrypt1.Location = New System.Drawing.Point(8, 16)
        Me.rdoEncrypt1.Name = "rdoEncrypt1"
        Me.rdoEncrypt1.Size = New System.Drawing.Size(80, 16)
        Me.rdoEncrypt1.TabIndex = 0
        Me.rdoEncrypt1.TabStop = True
        Me.rdoEncrypt1.Text = "Mode 1"
        '
        'Label1
        '
        Me.Label1.Location = New System.Drawing.Point(8, 48)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(96, 16)
        Me.Label1.TabIndex = 15
        Me.Label1.Text = "Encryption Data"
        '
        'cmdSigString
        '
        Me.cmdSigString.Enabled = False
        Me.cmdSigString.Location = New System.Drawing.Point(8, 16)
        Me.cmdSigString.Name = "cmdSigString"
        Me.cmdSigString.Size = New System.Drawing.Size(96, 32)
        Me.cmdSigString.TabIndex = 14
        Me.cmdSigString.Text = "Pass Signature to Next Form"
        '
        'frmSign
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(416, 216)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.GroupBox1, Me.cmdCancel, Me.cmdImage, Me.cmdLoad, Me.AxCommonDialog1, Me.cmdSave, Me.cmdClear, Me.cmdStart, Me.AxSigPlus1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmSign"
        Me.Text = "Evrinex e-Signature Demo"
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.AxCommonDialog1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox3.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents cmdStart As System.Windows.Forms.Button
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents cmdClear As System.Windows.Forms.Button
    Friend WithEvents cmdSave As System.Windows.Forms.Button
    Friend WithEvents AxCommonDialog1 As AxMSComDlg.AxCommonDialog
    Friend WithEvents rdoEncrypt1 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdLoad As System.Windows.Forms.Button
    Friend WithEvents rdoEncrypt2 As System.Windows.Forms.RadioButton
    Friend WithEvents cmdImage As System.Windows.Forms.Button
    Friend WithEvents cmdCancel As System.Windows.Forms.Button
    Friend WithEvents GroupBox3 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents rdoCompress2 As System.Windows.Forms.RadioButton
    Friend WithEvents txtEncrypt As System.Windows.Forms.TextBox
    Friend WithEvents rdoCompress1 As System.Windows.Forms.RadioButton
End Class
