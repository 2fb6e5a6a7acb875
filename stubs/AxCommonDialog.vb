' Stand-in for the common-dialog ActiveX control AxMSComDlg.AxCommonDialog, which needs COM and
' can't be had here. It hands its file dialogs on to Windows Forms' SaveFileDialog and
' OpenFileDialog, with only the members that frmSign uses.
Namespace AxMSComDlg
    Public Class AxCommonDialog
        Inherits Control
        Implements ISupportInitialize

        Public Sub New()
            ' Like the real control, it is not seen on the window at run time.
            Visible = False
        End Sub

        Public Property OcxState As AxHost.State
        Public Property CancelError As Boolean
        Public Property Filter As String = ""
        Public Property FilterIndex As Integer
        Public Property FileName As String = ""
        Public Property FileTitle As String = ""

        Public Sub ShowSave()
            ShowFileDialog(New SaveFileDialog())
        End Sub

        Public Sub ShowOpen()
            ShowFileDialog(New OpenFileDialog())
        End Sub

        ' On OK takes the chosen path and file type; on Cancel leaves FileName and FileTitle as they
        ' were and, with CancelError set, raises an error for the caller's error handler.
        Private Sub ShowFileDialog(ByVal dialog As FileDialog)
            Using dialog
                ' Windows Forms refuses a filter that ends in a blank pair, as frmSign's image
                ' filter does; the control takes it.
                dialog.Filter = Filter.TrimEnd("|"c, " "c)
                dialog.FilterIndex = FilterIndex
                If dialog.ShowDialog() = DialogResult.OK Then
                    FileName = dialog.FileName
                    FileTitle = Path.GetFileName(dialog.FileName)
                    FilterIndex = dialog.FilterIndex
                ElseIf CancelError Then
                    Throw New OperationCanceledException("Cancel was selected.")
                End If
            End Using
        End Sub

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub
    End Class
End Namespace
