' Stand-in for the signature pad's ActiveX control AxSIGPLUSLib.AxSigPlus, which needs COM and a
' pad that can't be had here: a Windows Forms control on which the mouse stands in for the pen on
' the pad. Only the members that frmSign and frmSignDisplay use.
Namespace AxSIGPLUSLib
    Public Class AxSigPlus
        Inherits Control
        Implements ISupportInitialize

        ' The signature: its strokes, each a list of points in the pad's logical coordinates.
        Private strokes As New List(Of List(Of Point))
        Private penDown As Boolean
        Private keyData As StringBuilder
        Private keyText As String = ""

        Public Sub New()
            BackColor = Color.White
            DoubleBuffered = True
        End Sub

        ''' <summary>
        ''' An AxHost wrapper applies a set OcxState to the ActiveX control it hosts, which restores
        ''' the properties saved in the form designer. This stub only stores the value and never
        ''' reads it. So only the defaults written here and the values that code sets at run time
        ''' take effect.
        ''' </summary>
        Public Property OcxState As AxHost.State
        Public Property TabletLogicalXSize As Integer = 2000
        Public Property TabletLogicalYSize As Integer = 650
        ' 1 records the strokes drawn on the pad; 0 ignores input.
        Public Property TabletState As Integer
        Public Property ImageXSize As Integer = 1000
        Public Property ImageYSize As Integer = 350
        Public Property ImagePenWidth As Integer = 1
        ' 0 maps the whole pad onto the image; any other mode fits the signature to it.
        Public Property JustifyMode As Integer
        ' 0 bmp, 4 jpg, 6 tif, 7 wmf, 8 emf.
        Public Property ImageFileFormat As Integer
        ' 0 off; 1 compresses fast, 2 compresses small.
        Public Property SigCompressionMode As Integer
        ' 0 off; 1 AES with a 128-bit key, 2 with a 256-bit key.
        Public Property EncryptionMode As Integer

        Public Sub ClearTablet()
            strokes.Clear()
            Invalidate()
        End Sub

        Public Function ExportSigFile(ByVal FileName As String) As Boolean
            Try
                File.WriteAllText(FileName, SigText())
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function ImportSigFile(ByVal FileName As String) As Boolean
            Try
                ShowSig(File.ReadAllText(FileName))
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Function WriteImageFile(ByVal FileName As String) As Boolean
            Try
                Using image As New Bitmap(ImageXSize, ImageYSize), g As Graphics = Graphics.FromImage(image)
                    g.Clear(Color.White)
                    Dim area As New RectangleF(0, 0, TabletLogicalXSize, TabletLogicalYSize)
                    Dim target As New RectangleF(0, 0, ImageXSize, ImageYSize)
                    Dim points = strokes.SelectMany(Function(s) s).ToList()
                    If JustifyMode <> 0 AndAlso points.Count > 0 Then
                        Dim left = points.Min(Function(p) p.X), top = points.Min(Function(p) p.Y)
                        area = New RectangleF(left, top, Math.Max(1, points.Max(Function(p) p.X) - left), Math.Max(1, points.Max(Function(p) p.Y) - top))
                        Dim scale = Math.Min((ImageXSize - 2 * ImagePenWidth) / area.Width, (ImageYSize - 2 * ImagePenWidth) / area.Height)
                        target = New RectangleF((ImageXSize - area.Width * scale) / 2, (ImageYSize - area.Height * scale) / 2, area.Width * scale, area.Height * scale)
                    End If
                    DrawStrokes(g, ImagePenWidth, area, target)
                    image.Save(FileName, ImageFormatOf(ImageFileFormat))
                End Using
                Return True
            Catch ex As Exception
                Return False
            End Try
        End Function

        Public Sub AutoKeyStart()
            keyData = New StringBuilder()
        End Sub

        ' Data given between AutoKeyStart and AutoKeyFinish makes the key.
        Public WriteOnly Property AutoKeyData As String
            Set(ByVal value As String)
                If keyData IsNot Nothing Then keyData.Append(value)
            End Set
        End Property

        Public Sub AutoKeyFinish()
            If keyData IsNot Nothing Then keyText = keyData.ToString()
            keyData = Nothing
        End Sub

        ' The signature as Base64 text, compressed and encrypted with the key as the modes say.
        Public Property SigString As String
            Get
                Dim data = Encoding.UTF8.GetBytes(SigText())
                If SigCompressionMode <> 0 Then data = Deflate(data, True)
                If EncryptionMode <> 0 Then data = Crypt(data, True)
                Return Convert.ToBase64String(data)
            End Get
            Set(ByVal value As String)
                Dim data = Convert.FromBase64String(value)
                If EncryptionMode <> 0 Then data = Crypt(data, False)
                If SigCompressionMode <> 0 Then data = Deflate(data, False)
                ShowSig(Encoding.UTF8.GetString(data))
            End Set
        End Property

        Public Sub BeginInit() Implements ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements ISupportInitialize.EndInit
        End Sub

        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            penDown = TabletState = 1 AndAlso e.Button = MouseButtons.Left
            If penDown Then
                strokes.Add(New List(Of Point))
                AddPoint(e.Location)
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            If penDown AndAlso TabletState = 1 Then AddPoint(e.Location)
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            penDown = False
        End Sub

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            e.Graphics.DrawRectangle(Pens.Gray, 0, 0, Width - 1, Height - 1)
            DrawStrokes(e.Graphics, 2, New RectangleF(0, 0, TabletLogicalXSize, TabletLogicalYSize), ClientRectangle)
        End Sub

        Private Sub AddPoint(ByVal p As Point)
            strokes(strokes.Count - 1).Add(New Point(p.X * TabletLogicalXSize \ Math.Max(1, Width), p.Y * TabletLogicalYSize \ Math.Max(1, Height)))
            Invalidate()
        End Sub

        ' Draws each stroke black, mapping the logical area onto the target.
        Private Sub DrawStrokes(ByVal g As Graphics, ByVal width As Single, ByVal area As RectangleF, ByVal target As RectangleF)
            g.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            Using pen As New Pen(Color.Black, width)
                pen.StartCap = Drawing2D.LineCap.Round
                pen.EndCap = Drawing2D.LineCap.Round
                pen.LineJoin = Drawing2D.LineJoin.Round
                For Each stroke In strokes
                    Dim points = stroke.Select(Function(p) New PointF(target.X + (p.X - area.X) * target.Width / area.Width, target.Y + (p.Y - area.Y) * target.Height / area.Height)).ToList()
                    If points.Count = 1 Then points.Add(points(0) + New SizeF(0.5, 0))
                    g.DrawLines(pen, points.ToArray())
                Next
            End Using
        End Sub

        ' A line a stroke, its points as "x,y" apart by spaces.
        Private Function SigText() As String
            Return String.Join(vbLf, strokes.Select(Function(s) String.Join(" ", s.Select(Function(p) p.X & "," & p.Y))))
        End Function

        Private Sub ShowSig(ByVal text As String)
            strokes = text.Split({vbLf}, StringSplitOptions.RemoveEmptyEntries).Select(
                Function(line) line.Split(" "c).Select(Function(xy) New Point(CInt(xy.Split(","c)(0)), CInt(xy.Split(","c)(1)))).ToList()).ToList()
            Invalidate()
        End Sub

        Private Shared Function ImageFormatOf(ByVal format As Integer) As Imaging.ImageFormat
            Select Case format
                Case 4
                    Return Imaging.ImageFormat.Jpeg
                Case 6
                    Return Imaging.ImageFormat.Tiff
                Case 7
                    Return Imaging.ImageFormat.Wmf
                Case 8
                    Return Imaging.ImageFormat.Emf
                Case Else
                    Return Imaging.ImageFormat.Bmp
            End Select
        End Function

        Private Function Deflate(ByVal data As Byte(), ByVal compress As Boolean) As Byte()
            Using output As New MemoryStream()
                If compress Then
                    Using zip As New DeflateStream(output, If(SigCompressionMode = 1, CompressionLevel.Fastest, CompressionLevel.Optimal))
                        zip.Write(data, 0, data.Length)
                    End Using
                Else
                    Using zip As New DeflateStream(New MemoryStream(data), CompressionMode.Decompress)
                        zip.CopyTo(output)
                    End Using
                End If
                Return output.ToArray()
            End Using
        End Function

        ' AES under the key's SHA-256 hash; the random IV stands before the encrypted data.
        Private Function Crypt(ByVal data As Byte(), ByVal encrypt As Boolean) As Byte()
            Using aes As Aes = Aes.Create(), sha As SHA256 = SHA256.Create()
                aes.Key = sha.ComputeHash(Encoding.UTF8.GetBytes(keyText)).Take(If(EncryptionMode = 1, 16, 32)).ToArray()
                If encrypt Then
                    Return aes.IV.Concat(aes.CreateEncryptor().TransformFinalBlock(data, 0, data.Length)).ToArray()
                End If
                aes.IV = data.Take(16).ToArray()
                Return aes.CreateDecryptor().TransformFinalBlock(data, 16, data.Length - 16)
            End Using
        End Function
    End Class
End Namespace
