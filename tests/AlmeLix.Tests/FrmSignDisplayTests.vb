''' <summary>
''' Checks frmSignDisplay, the window to which frmSign passes its signature through SignVars.
''' PassSignature signs a frmSign and presses its pass button; the tests then check SignVars, the
''' display's layout and labels, its pad and its back button. Dispose closes every form after each
''' test.
''' </summary>
Public Class FrmSignDisplayTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    ' Passes the signature with key data "key" and both modes 2.
    Private Function PassSignature(ByVal form As frmSign) As frmSignDisplay
        form.txtEncrypt.Text = "key"
        form.rdoEncrypt2.Checked = True
        form.rdoCompress2.Checked = True
        form.cmdSigString.PerformClick()
        ' Single fails the test unless the click opened exactly one display.
        Return Application.OpenForms.OfType(Of frmSignDisplay)().Single()
    End Function

    <Fact>
    Public Sub PassSignature_KeepsItInSignVarsAndOpensTheDisplay()
        Dim form = SignedForm()
        Dim display = PassSignature(form)
        Assert.Equal({"key", "2", "2"}, {SignVars.strEncData, CStr(SignVars.intCompressionMode), CStr(SignVars.intEncryptionMode)})
        ' The stored signature must not be the bare Base64 of the stroke text, which shows the
        ' modes were applied to it.
        Assert.NotEqual(Convert.ToBase64String(Text.Encoding.UTF8.GetBytes("100,50 400,200")), SignVars.strSignature)
        Assert.False(form.Visible)
        Assert.True(display.Visible)
    End Sub

    <Fact>
    Public Sub Load_FitsThePadAndShowsTheModes()
        SignVars.intCompressionMode = 1
        SignVars.intEncryptionMode = 2
        SignVars.strEncData = "key"
        Dim display As New frmSignDisplay With {.AutoScale = False}
        ' Set before Show so that Load fits the pad to a 2000 by 1000 ratio.
        display.AxSigPlus1.TabletLogicalYSize = 1000
        display.Show()
        Assert.Equal(140, display.AxSigPlus1.Height)
        Assert.Equal({200, 200, 160, 180}, {display.cmdBack.Top, display.cmdSetSig.Top, display.lblEncCom.Top, display.lblEncData.Top})
        Assert.Equal("CompressionMode=1, EncryptionMode=2", display.lblEncCom.Text)
        Assert.Equal("Encryption Data:key", display.lblEncData.Text)
    End Sub

    <Fact>
    Public Sub LoadSignature_ShowsThePassedSignature()
        Dim display = PassSignature(SignedForm())
        display.cmdSetSig.PerformClick()
        ' The drawn stroke reads back only if the display undoes the same compression and
        ' encryption with the key "key".
        Assert.Equal("100,50 400,200", SigText(display.AxSigPlus1))
    End Sub

    <Fact>
    Public Sub GoBack_ClearsHidesAndOpensANewMainWindow()
        Dim form = SignedForm()
        Dim display = PassSignature(form)
        display.cmdSetSig.PerformClick()
        display.cmdBack.PerformClick()
        Assert.Equal("", SigText(display.AxSigPlus1))
        Assert.False(display.Visible)
        ' The back button must open a second frmSign besides the original, which stays hidden.
        Assert.True(Application.OpenForms.OfType(Of frmSign)().Single(Function(f) f IsNot form).Visible)
    End Sub
End Class
