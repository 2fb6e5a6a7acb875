Partial Class frmSignDisplay
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components Is Nothing) Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    Friend WithEvents cmdSetSig As System.Windows.Forms.Button
    Friend WithEvents AxSigPlus1 As AxSIGPLUSLib.AxSigPlus
    Friend WithEvents lblEncCom As System.Windows.Forms.Label
    Friend WithEvents cmdBack As System.Windows.Forms.Button
    Friend WithEvents lblEncData As System.Windows.Forms.Label
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Dim resources As System.Resources.ResourceManager = New System.Resources.ResourceManager(GetType(frmSignDisplay))
        Me.AxSigPlus1 = New AxSIGPLUSLib.AxSigPlus
        Me.cmdSetSig = New System.Windows.Forms.Button
        Me.cmdBack = New System.Windows.Forms.Button
        Me.lblEncCom = New System.Windows.Forms.Label
        Me.lblEncData = New System.Windows.Forms.Label
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'AxSigPlus1
        '
        Me.AxSigPlus1.Enabled = True
        Me.AxSigPlus1.Location = New System.Drawing.Point(6, 8)
        Me.AxSigPlus1.Name = "AxSigPlus1"
        Me.AxSigPlus1.OcxState = CType(resources.GetObject("AxSigPlus1.OcxState"), System.Windows.Forms.AxHost.State)
        Me.AxSigPlus1.Size = New System.Drawing.Size(280, 104)
        Me.AxSigPlus1.TabIndex = 1
        '
        'cmdSetSig
        '
        Me.cmdSetSig.Location = New System.Drawing.Point(8, 168)
        Me.cmdSetSig.Name = "cmdSetSig"
        Me.cmdSetSig.Size = New System.Drawing.Size(120, 32)
        Me.cmdSetSig.TabIndex = 2
        Me.cmdSetSig.Text = "Load Signature"
        '
        'cmdBack
        '
        Me.cmdBack.Location = New System.Drawing.Point(168, 168)
        Me.cmdBack.Name = "cmdBack"
        Me.cmdBack.Size = New System.Drawing.Size(120, 32)
        Me.cmdBack.TabIndex = 3
        Me.cmdBack.Text = "Go Back"
        '
        'lblEncCom
        '
        Me.lblEncCom.Location = New System.Drawing.Point(8, 120)
        Me.lblEncCom.Name = "lblEncCom"
        Me.lblEncCom.Size = New System.Drawing.Size(280, 16)
        Me.lblEncCom.TabIndex = 4
        '
        'lblEncData
        '
        Me.lblEncData.Location = New System.Drawing.Point(8, 144)
        Me.lblEncData.Name = "lblEncData"
        Me.lblEncData.Size = New System.Drawing.Size(280, 16)
        Me.lblEncData.TabIndex = 5
        '
        'frmSignDisplay
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(292, 208)
        Me.Controls.AddRange(New System.Windows.Forms.Control() {Me.lblEncData, Me.lblEncCom, Me.cmdBack, Me.cmdSetSig, Me.AxSigPlus1})
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.SizableToolWindow
        Me.Name = "frmSignDisplay"
        Me.Text = "Dislplay Signature"
        CType(Me.AxSigPlus1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

End Class
