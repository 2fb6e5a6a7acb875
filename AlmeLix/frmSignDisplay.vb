Public Class frmSignDisplay

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
    End Sub

    ''' <summary>
    ''' Load only ever enlarges the box; when the tablet ratio would make it no taller than
    ''' designed, the box and the layout stay as designed.
    ''' </summary>
    Private Sub frmSignDisplay_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Declare variables to store tablet resolution information needed to calculate the proper aspect ratio
        Dim refFormY As Integer 'Y height of display on screen
        Dim refFormX As Integer 'X width of display on screen
        Dim refTabletX As Integer 'number of columns supported by tablet (horizontal)
        Dim refTabletY As Integer 'number of rows supported by tablet (vertical)
        ' VB "/" divides as floating point, then rounds to Integer; e.g. a width of 280 on a
        ' 350x150 grid gives 280*150/350 = 120. A TabletLogicalXSize of zero makes this conversion
        ' throw OverflowException.
        Dim newFormY As Integer 'new y coordinate for corresponding aspect ratio
        'set reference variables with height and width of form objects
        'on the screen and retrieve X/Y ratio for tablet

        'obtain original dimensions of user-drawn signature box
        refFormY = AxSigPlus1.Height
        refFormX = AxSigPlus1.Width
        refTabletX = AxSigPlus1.TabletLogicalXSize
        refTabletY = AxSigPlus1.TabletLogicalYSize

        'calculate new height corresponding to Y/X aspect ratio of the ClipGem tablet
        'in this case, the original dimentions in pixels that correspond to an X=350 and Y=150
        'grid format for the ClipGem tablet.
        newFormY = refFormX * refTabletY / refTabletX

        'If new Y coordinate is higher (taller aspect ratio) than original Y coordinate...
        If newFormY > refFormY Then
            'reset reference heights
            refFormY = AxSigPlus1.Height
            refFormX = AxSigPlus1.Width
            refTabletX = AxSigPlus1.TabletLogicalXSize
            refTabletY = AxSigPlus1.TabletLogicalYSize
            'calculate new height corresponding to Y/X aspect ratio of the ClipGem tablet
            'in this case, the original dimentions in pixels that correspond to an X=350 and Y=150
            'grid format for the ClipGem tablet.
            newFormY = refFormX * refTabletY / refTabletX
            'Resize Sigplus object (signature box) to this new height
            AxSigPlus1.Height = newFormY
            'set new form height to height of Sigplus box + 125 extra pixels
            Me.Height = (newFormY + 125)
            'Resize all buttons and labels to maintain their distance from bottome of Sigplus box
            cmdBack.Top = (AxSigPlus1.Top + newFormY + 52)
            ' Buttons sit 52 pixels and labels 12 and 32 pixels below the new bottom edge of the
            ' box.
            cmdSetSig.Top = (AxSigPlus1.Top + newFormY + 52)
            lblEncCom.Top = (AxSigPlus1.Top + newFormY + 12)
            lblEncData.Top = (AxSigPlus1.Top + newFormY + 32)
        End If
        'Load labels with compression and encryption mode data that pertain to the signature data loaded
        lblEncCom.Text = ("CompressionMode=" & CStr(SignVars.intCompressionMode) & _
            ", EncryptionMode=" & CStr(SignVars.intEncryptionMode))
        ' A Nothing strEncData concatenates as empty, leaving only the prefix.
        lblEncData.Text = "Encryption Data:" & SignVars.strEncData

    End Sub

    ''' <summary>
    ''' This form is hidden, not closed, and each click creates another frmSign instance.
    ''' </summary>
    Private Sub cmdBack_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdBack.Click
        'Clear screen
        AxSigPlus1.ClearTablet()
        'Hide current frame
        Me.Hide()
        'Create object reference for new frame
        Dim frmSignReturn As New frmSign
        'show Sign frame
        frmSignReturn.Show()
    End Sub

    Private Sub cmdSetSig_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSetSig.Click
        'Reload encrypted information
        AxSigPlus1.AutoKeyStart()
        ' Key data is only accepted between AutoKeyStart and AutoKeyFinish.
        AxSigPlus1.AutoKeyData = SignVars.strEncData
        AxSigPlus1.AutoKeyFinish()
        ' Key and modes are applied before SigString is assigned, matching the settings stored
        ' with the signature.
        AxSigPlus1.SigCompressionMode = SignVars.intCompressionMode
        AxSigPlus1.EncryptionMode = SignVars.intEncryptionMode
        'Load signature function expects its input to be Base64 encoded
        AxSigPlus1.SigString = SignVars.strSignature
    End Sub


End Class
