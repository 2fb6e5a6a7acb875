' Hosts a signature-pad control on a Windows form where the user turns capture on, signs, and can
' clear the pad, save or load a SIG file, or write an image whose format comes from the file name.
' On load, the pad is made taller to match the tablet's shape and the buttons are moved below it.
' The escrow button binds the typed text to the signature and applies the chosen compression and
' encryption modes. It then copies the results into SignVars and hides this form behind a new
' frmSignDisplay.
Option Strict Off
Option Explicit On
Public Class frmSign
    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The single-threaded apartment lets the ActiveX signature and common-dialog controls run.
    ''' </summary>
    <STAThread()> Shared Sub Main()
        System.Windows.Forms.Application.Run(New frmSign())
    End Sub

    Private Sub frmSign_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim iWidth, ixSize, iySize, iHSize, iHeight As Integer

        iHeight = AxSigPlus1.Height
        iWidth = AxSigPlus1.Width
        ixSize = AxSigPlus1.TabletLogicalXSize
        iySize = AxSigPlus1.TabletLogicalYSize
        ' This is the height the pad needs for the tablet's shape. For example, width 400 with
        ' logical size 2000 by 800 gives 400 * 800 / 2000 = 160, which is rounded into an Integer.
        iHSize = iWidth * iySize / ixSize
        ' Only a pad that is too short changes; otherwise the pad and buttons stay where they are.
        If iHSize > iHeight Then
            iHeight = AxSigPlus1.Height
            iWidth = AxSigPlus1.Width
            ixSize = AxSigPlus1.TabletLogicalXSize
            iySize = AxSigPlus1.TabletLogicalYSize
            iHSize = iWidth * iySize / ixSize

            ' The buttons form two rows, 15 and 55 pixels below the pad's bottom edge, and the
            ' extra 130 pixels make room for them.
            Me.Height = iHSize + 130
            AxSigPlus1.Height = iHSize
            cmdClear.Top = AxSigPlus1.Top + iHSize + 55
            cmdStart.Top = AxSigPlus1.Top + iHSize + 15
            cmdSave.Top = AxSigPlus1.Top + iHSize + 15
            cmdLoad.Top = AxSigPlus1.Top + iHSize + 55
            cmdImage.Top = AxSigPlus1.Top + iHSize + 15
            cmdCancel.Top = AxSigPlus1.Top + iHSize + 55
        End If
    End Sub

    Private Sub cmdStart_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdStart.Click
        AxSigPlus1.TabletState = 1
    End Sub

    Private Sub cmdClear_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdClear.Click
        AxSigPlus1.ClearTablet()
    End Sub

    Private Sub cmdSave_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdSave.Click
        On Error GoTo ErrHandler
        ' Pressing Cancel raises an error that jumps to ErrHandler, so nothing is written. The
        ' empty-name check covers a dialog that returns no name.
        AxCommonDialog1.CancelError = True
        AxCommonDialog1.Filter = "SIG Files (*.SIG)|*.SIG"
        AxCommonDialog1.FilterIndex = 1
        AxCommonDialog1.ShowSave()
        If AxCommonDialog1.FileName = "" Then
            Exit Sub
        Else
            If Not AxSigPlus1.ExportSigFile(AxCommonDialog1.FileName) Then MsgBox("Could not write " & AxCommonDialog1.FileName)
        End If
        Exit Sub

ErrHandler:
        Exit Sub
    End Sub

    Private Sub cmdLoad_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdLoad.Click
        On Error GoTo ErrHandler
        ' Cancel and an empty name are handled as in the save handler.
        AxCommonDialog1.CancelError = True
        AxCommonDialog1.Filter = "SIG Files (*.SIG)|*.SIG"
        AxCommonDialog1.FilterIndex = 1
        AxCommonDialog1.ShowOpen()
        If AxCommonDialog1.FileName = "" Then
            Exit Sub
        Else
            AxSigPlus1.ImportSigFile(AxCommonDialog1.FileName)
        End If
        Exit Sub
ErrHandler:
        Exit Sub
    End Sub

    Private Sub cmdImage_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdImage.Click
        Dim strTitle As String
        On Error GoTo ErrHandler

        ' Capture stops, and image size, pen width and justification are set before the dialog
        ' opens, so WriteImageFile uses them.
        AxSigPlus1.TabletState = 0
        AxSigPlus1.ImageXSize = 1000
        AxSigPlus1.ImageYSize = 350
        AxSigPlus1.ImagePenWidth = 11
        AxSigPlus1.JustifyMode = 5
        ' With CancelError set, pressing Cancel raises an error, so no earlier name is written again.
        AxCommonDialog1.CancelError = True
        AxCommonDialog1.Filter = "Bitmap (*.bmp)|*.bmp|JPG (*.jpg)|*.jpg|TIF (*.tif)|*.tif|WMF (*.wmf)|*.wmf|EMF (*.emf)|*.emf| "
        AxCommonDialog1.FilterIndex = 1
        AxCommonDialog1.ShowSave()

        ' Takes the extension of the chosen name, so "sig.jpg" yields "jpg" and format 4; a name
        ' without one takes the chosen file type's.
        strTitle = AxCommonDialog1.FileTitle
        ' Filter entries alternate between description and pattern. With FilterIndex 2 this picks
        ' element 3, "*.jpg", which becomes "jpg" below.
        If InStr(strTitle, ".") = 0 Then strTitle = Split(AxCommonDialog1.Filter, "|")(AxCommonDialog1.FilterIndex * 2 - 1)
        ' Only the text after the last dot counts, so "a.b.tif" gives "tif".
        AxSigPlus1.ImageFileFormat = GetFileFormat(Mid(strTitle, InStrRev(strTitle, ".") + 1))

        If Not AxSigPlus1.WriteImageFile(AxCommonDialog1.FileName) Then MsgBox("Could not write " & AxCommonDialog1.FileName)
        AxSigPlus1.TabletState = 1
        Exit Sub
ErrHandler:
        ' Cancel ends here; the tablet is turned back on as after a save.
        AxSigPlus1.TabletState = 1
        Exit Sub

    End Sub
    ''' <summary>
    ''' LCase makes the match ignore case. Any unknown or empty extension gets 0, the same as "bmp".
    ''' </summary>
    Public Function GetFileFormat(ByVal strFileType As String) As Integer
        Select Case LCase(strFileType)
            Case "bmp"
                Return 0
            Case "jpg"
                Return 4
            Case "tif"
                Return 6
            Case "wmf"
                Return 7
            Case "emf"
                Return 8
            Case Else
                Return 0
        End Select

    End Function

    ''' <summary>
    ''' End stops the whole application once the pad is cleared and capture is off.
    ''' </summary>
    Private Sub cmdCancel_Click(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles cmdCancel.Click
        AxSigPlus1.ClearTablet()
        AxSigPlus1.TabletState = 0
        End

    End Sub

    Private Sub txtEncrypt_TextChanged(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles txtEncrypt.TextChanged
        ' The escrow button stays disabled while there is no text to bind to the signature.
        If (txtEncrypt.Text = "") Then
            Me.cmdSigString.Enabled = False
        Else
            Me.cmdSigString.Enabled = True
        End If
    End Sub

    Private Sub cmdSigString_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSigString.Click
        AxSigPlus1.TabletState = 0
        ' The key data goes in between start and finish, and this all runs before SigString is
        ' read at the end.
        AxSigPlus1.AutoKeyStart()                          ' Signature Escrow function
        AxSigPlus1.AutoKeyData = txtEncrypt.Text           ' Output 1 (string)
        AxSigPlus1.AutoKeyFinish()

        SignVars.strEncData = txtEncrypt.Text

        ' If neither button is checked, the control keeps its current mode, and that value is
        ' stored in SignVars.
        If rdoCompress1.Checked Then                       ' compression mode setup
            AxSigPlus1.SigCompressionMode = 1
        ElseIf rdoCompress2.Checked Then
            AxSigPlus1.SigCompressionMode = 2
        End If
        SignVars.intCompressionMode = AxSigPlus1.SigCompressionMode
        If rdoEncrypt1.Checked Then
            AxSigPlus1.EncryptionMode = 1                 ' encryption mode setup
        ElseIf rdoEncrypt2.Checked Then
            AxSigPlus1.EncryptionMode = 2
        End If
        SignVars.intEncryptionMode = AxSigPlus1.EncryptionMode

        ' SigString is read only after the key data and both modes are in place.
        SignVars.strSignature = AxSigPlus1.SigString ' Output 2 (string)

        ' Hiding this form, rather than closing it, keeps the application running while
        ' frmSignDisplay is shown.
        Me.Hide()
        Dim frm As New frmSignDisplay      ' Open New Form to Display
        frm.Show()
    End Sub
End Class
