<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Stands in for the hand: pen strokes on the pad and answers to the file dialogs.
''' </summary>
Module Helpers
    Public ReadOnly TempDir As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "AlmeLix.Tests", Guid.NewGuid().ToString())).FullName

    ' A frmSign as the program shows it; font scaling is off so that the designed sizes hold.
    Public Function ShownSignForm() As frmSign
        Dim form As New frmSign With {.AutoScale = False}
        form.Show()
        Return form
    End Function

    ' A shown frmSign on which the pad holds the stroke "100,50 400,200" in its logical coordinates.
    Public Function SignedForm() As frmSign
        Dim form = ShownSignForm()
        form.cmdStart.PerformClick()
        Pen(form.AxSigPlus1, New Point(14, 8), New Point(56, 32))
        Return form
    End Function

    Public Sub CloseAll()
        For Each form In Application.OpenForms.Cast(Of Form)().ToList()
            form.Dispose()
        Next
    End Sub

    ' One stroke on the pad through the given points, pressed, dragged and released.
    Public Sub Pen(ByVal pad As Control, ByVal ParamArray points As Point())
        Dim raise = Sub(name As String, p As Point) GetType(Control).GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(pad, {New MouseEventArgs(MouseButtons.Left, 1, p.X, p.Y, 0)})
        raise("OnMouseDown", points(0))
        For Each p In points.Skip(1)
            raise("OnMouseMove", p)
        Next
        raise("OnMouseUp", points.Last())
    End Sub

    ' The signature on the pad, as its .SIG file holds it.
    Public Function SigText(ByVal pad As AxSIGPLUSLib.AxSigPlus) As String
        Dim file = Path.Combine(TempDir, "pad.txt")
        Assert.True(pad.ExportSigFile(file))
        Return IO.File.ReadAllText(file)
    End Function

    ' Answers the next file dialog: types the name and presses Save or Open; Nothing presses Cancel.
    Public Sub AnswerDialog(ByVal fileName As String)
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.AcceptButton IsNot Nothing AndAlso f.Visible)
                If dialog Is Nothing Then Return
                timer.Dispose()
                If fileName Is Nothing Then
                    dialog.CancelButton.PerformClick()
                Else
                    AllControls(dialog).OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = fileName
                    dialog.AcceptButton.PerformClick()
                End If
            End Sub
        timer.Start()
    End Sub

    Private Function AllControls(ByVal parent As Control) As IEnumerable(Of Control)
        Return parent.Controls.Cast(Of Control)().SelectMany(Function(c) {c}.Concat(AllControls(c)))
    End Function
End Module
