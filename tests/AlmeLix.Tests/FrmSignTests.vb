''' <summary>
''' Checks frmSign through its buttons: at load the pad fits its logical ratio, strokes are recorded
''' only after Start, and the window clears, saves and loads .SIG files and exports images. It also
''' checks how extensions map to format codes and when passing is allowed. Helpers supply the pen
''' strokes and the file-dialog answers, and Dispose disposes every open form after each test.
''' </summary>
Public Class FrmSignTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CloseAll()
    End Sub

    <Fact>
    Public Sub Load_FitsThePadToItsLogicalRatio()
        ' 280 * 650 / 2000 = 91 is not taller than the designed 104: the layout stays.
        Dim form = ShownSignForm()
        Assert.Equal(104, form.AxSigPlus1.Height)
        Assert.Equal({128, 176}, {form.cmdStart.Top, form.cmdClear.Top})

        ' 280 * 1000 / 2000 = 140 is taller: the pad, the window and both button rows move.
        form = New frmSign With {.AutoScale = False}
        ' Set before Show, since Load reads it when it fits the pad.
        form.AxSigPlus1.TabletLogicalYSize = 1000
        form.Show()
        Assert.Equal(140, form.AxSigPlus1.Height)
        Assert.Equal(270, form.Height)
        Assert.Equal({163, 163, 163, 203, 203, 203}, {form.cmdStart.Top, form.cmdSave.Top, form.cmdImage.Top, form.cmdClear.Top, form.cmdLoad.Top, form.cmdCancel.Top})
    End Sub

    <Fact>
    Public Sub Sign_RecordsStrokesOnlyOnceThePadIsOn()
        Dim form = ShownSignForm()
        Pen(form.AxSigPlus1, New Point(14, 8), New Point(56, 32))
        Assert.Equal("", SigText(form.AxSigPlus1))

        form.cmdStart.PerformClick()
        Pen(form.AxSigPlus1, New Point(14, 8), New Point(56, 32))
        ' The pad is 280 by 104 on a logical 2000 by 650, so 14 * 2000 \ 280 = 100, 8 * 650 \ 104
        ' = 50, and likewise 56 gives 400 and 32 gives 200.
        Assert.Equal("100,50 400,200", SigText(form.AxSigPlus1))
    End Sub

    <Fact>
    Public Sub Clear_EmptiesThePad()
        Dim form = SignedForm()
        form.cmdClear.PerformClick()
        Assert.Equal("", SigText(form.AxSigPlus1))
    End Sub

    <Fact>
    Public Sub SaveSigFile_ThenLoadSigFile_BringsTheSignatureBack()
        Dim form = SignedForm()
        Dim file = Path.Combine(TempDir, "saved.SIG")
        ' The dialog is modal and PerformClick waits on it, so the answer is queued on a timer
        ' first.
        AnswerDialog(file)
        form.cmdSave.PerformClick()
        ' The file holds plain stroke text, because the pad's export writes it without compression
        ' or encryption.
        Assert.Equal("100,50 400,200", IO.File.ReadAllText(file))

        ' Clearing first means only the load can bring the stroke back.
        form.cmdClear.PerformClick()
        AnswerDialog(file)
        form.cmdLoad.PerformClick()
        Assert.Equal("100,50 400,200", SigText(form.AxSigPlus1))
    End Sub

    <Fact>
    Public Sub SaveSigFile_AndLoadSigFile_CancelledChangeNothing()
        Dim form = SignedForm()
        Dim before = Directory.GetFiles(TempDir).Length
        AnswerDialog(Nothing)
        form.cmdSave.PerformClick()
        AnswerDialog(Nothing)
        form.cmdLoad.PerformClick()
        ' Counted before SigText on the next line, which writes pad.txt into the same folder.
        Assert.Equal(before, Directory.GetFiles(TempDir).Length)
        Assert.Equal("100,50 400,200", SigText(form.AxSigPlus1))
        Assert.Equal(1, form.AxSigPlus1.TabletState)
    End Sub

    <Fact>
    Public Sub SaveImage_WritesTheChosenFormatAndTurnsThePadBackOn()
        Dim form = SignedForm()
        Dim file = Path.Combine(TempDir, "sig.jpg")
        AnswerDialog(file)
        form.cmdImage.PerformClick()
        Using image = Drawing.Image.FromFile(file)
            Assert.Equal(Imaging.ImageFormat.Jpeg.Guid, image.RawFormat.Guid)
            ' 1000 by 350 is the pad's default ImageXSize and ImageYSize.
            Assert.Equal(New Size(1000, 350), image.Size)
        End Using
        Assert.Equal(1, form.AxSigPlus1.TabletState)
    End Sub

    <Fact>
    Public Sub SaveImage_Cancelled_KeepsTheLastImageAndTurnsThePadBackOn()
        Dim form = SignedForm()
        Dim file = Path.Combine(TempDir, "last.bmp")
        AnswerDialog(file)
        form.cmdImage.PerformClick()
        Dim saved = IO.File.ReadAllBytes(file)
        ' A cleared pad would save a different image, so equal bytes show that Cancel wrote
        ' nothing.
        form.cmdClear.PerformClick()
        AnswerDialog(Nothing)
        form.cmdImage.PerformClick()
        Assert.Equal(saved, IO.File.ReadAllBytes(file))
        Assert.Equal(1, form.AxSigPlus1.TabletState)
    End Sub

    <Fact>
    Public Sub GetFileFormat_MapsTheExtensionIgnoringCase()
        Dim form As New frmSign()
        ' Extensions map to the pad's ImageFileFormat codes, and an unknown one such as png falls
        ' back to 0.
        Assert.Equal({0, 4, 6, 7, 8, 0}, {"bmp", "JPG", "tif", "Wmf", "emf", "png"}.Select(Function(ext) form.GetFileFormat(ext)))
        ' Never shown, so not in Application.OpenForms for CloseAll to dispose.
        form.Dispose()
    End Sub

    <Fact>
    Public Sub EncryptionData_EnablesPassingOnlyWhenNotEmpty()
        Dim form = ShownSignForm()
        form.txtEncrypt.Text = "key"
        Assert.True(form.cmdSigString.Enabled)
        form.txtEncrypt.Text = ""
        Assert.False(form.cmdSigString.Enabled)
    End Sub
End Class
