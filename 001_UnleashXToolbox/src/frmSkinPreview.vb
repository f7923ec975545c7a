''' <summary>
''' Shows a skin preview image on which the user drags a selection whose position and size go to the
''' Skin Studio form's text boxes. MouseMove tracks the cursor in image pixels and redraws an orange
''' band while the button is down. MouseDown stores the press point and copies that position, and
''' MouseUp scales the size to 640x480. DrawIcon and DrawPreviewVideo copy recSelector into their
''' own rectangles and label them. DefInstance keeps one shared form.
''' </summary>
Public Class frmSkinPreview
#Region "Variables"
    Private Shared m_vb6FormDefInstance As frmSkinPreview
    Private Shared m_InitializingDefInstance As Boolean
    Dim boMouseDown As Boolean = False
    Dim PtX As Integer
    Dim PtY As Integer
    ''' <summary>
    ''' Screen coordinates, since it is built from MousePosition and drawn with ControlPaint, which
    ''' works on the screen.
    ''' </summary>
    Public recSelector As Rectangle
    Public recIcon As Rectangle
    Public Declare Function SetCursorPos Lib "user32" _
            (ByVal x As Int32, ByVal y As Int32) As Int32

    Public recPreviewVideo As Rectangle
    ''' <summary>
    ''' Last cursor position in image pixels, set by MouseMove and read by MouseDown.
    ''' </summary>
    Private ImageX As Integer
    Private ImageY As Integer
#End Region

#Region "Default Instance"
    Public Shared Property DefInstance() As frmSkinPreview
        Get
            ' A closed form is disposed, so this builds a fresh one instead of returning the dead
            ' instance.
            If m_vb6FormDefInstance Is Nothing OrElse m_vb6FormDefInstance.IsDisposed Then
                m_InitializingDefInstance = True
                m_vb6FormDefInstance = New frmSkinPreview()
                m_InitializingDefInstance = False
            End If
            DefInstance = m_vb6FormDefInstance
        End Get
        Set(ByVal Value As frmSkinPreview)
            m_vb6FormDefInstance = Value
        End Set
    End Property
#End Region

    Sub frmSkinPreview_Load(ByVal sender As Object, ByVal e As System.EventArgs) Handles MyBase.Load

        ' Relative path, resolved against the current working directory; Image.FromFile keeps the
        ' file open while the image lives.
        Me.imgPreview.Image = System.Drawing.Image.FromFile("start.jpg")

    End Sub


#Region "ImgPreview events"

    Sub imgPreview_MouseUp(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgPreview.MouseUp
        Me.boMouseDown = False
        ' Scales the preview box to 640x480: a selection of half the box's width and height gives
        ' 320 and 240.
        frmSkinStudio.DefInstance.txtW.Text = CInt(recSelector.Width / Me.imgPreview.Width * 640)
        frmSkinStudio.DefInstance.txtH.Text = CInt(recSelector.Height / Me.imgPreview.Height * 480)
        ' Repainting erases the reversible band drawn during the drag.
        Me.Refresh()
    End Sub

    Sub imgPreview_MouseMove(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgPreview.MouseMove
        ' Any error, for example with no image loaded, skips to the next line instead of reaching
        ' the caller.
        On Error Resume Next
        ' Moves are ignored until this form has the focus.
        If Me.Focus = False Then Me.Focus() : Exit Sub


        ' Maps the cursor's point in the box to image pixels: with a 640-wide image in a 480-wide
        ' box, a 120-pixel offset gives 160.
        Me.ImageX = (Me.imgPreview.Image.Width / Me.imgPreview.Width) * Me.imgPreview.PointToClient(MousePosition).X

        Me.ImageY = (Me.imgPreview.Image.Height / Me.imgPreview.Height) * Me.imgPreview.PointToClient(MousePosition).Y

        ttMousePos.SetToolTip(Me.imgPreview, "X: " & Me.ImageX & " Y: " & Me.ImageY)

        If Me.boMouseDown = True Then
            ' The refresh erases the previous band first; a press at (100, 200) with the cursor at
            ' (150, 260) then gives a 50 by 60 band, negative when dragged up or left.
            Me.Refresh()
            recSelector.Location = New Point(PtX, PtY)
            recSelector.Size = New Size(MousePosition.X - PtX, MousePosition.Y - PtY)

            System.Windows.Forms.ControlPaint.FillReversibleRectangle(recSelector, Color.Orange)

        End If
    End Sub

    Sub imgPreview_MouseDown(ByVal sender As Object, ByVal e As System.Windows.Forms.MouseEventArgs) Handles imgPreview.MouseDown
        Me.boMouseDown = True
        Me.PtY = MousePosition.Y
        Me.PtX = MousePosition.X

        ' The position comes from the last MouseMove, not from this click's point.
        frmSkinStudio.DefInstance.txtPosX.Text = Me.ImageX
        frmSkinStudio.DefInstance.txtPosY.Text = Me.ImageY
    End Sub
#End Region

#Region "Draw Icon"

    Sub DrawIcon()
        ' Inverts the screen area of the previous recIcon before it takes the selection's bounds.
        ControlPaint.FillReversibleRectangle(recIcon, Color.Black)
        recIcon.Height = recSelector.Height
        recIcon.Width = recSelector.Width
        recIcon.X = recSelector.X
        recIcon.Y = recSelector.Y

        ' The label starts half the box size up and left of its corner: X 300 with width 100 gives
        ' 250. Label and box are drawn in the picture box's own coordinates, over the place that
        ' recIcon covers on screen. Nothing drawn here survives a repaint.
        Dim recDraw As Rectangle = Me.imgPreview.RectangleToClient(Me.recIcon)
        Using g As Graphics = Me.imgPreview.CreateGraphics, f As New Font("Arial", 12)
            g.DrawString("Game Icon", f, Brushes.White, CInt(recDraw.X - (recDraw.Width / 2)), CInt(recDraw.Y - recDraw.Height / 2))
            g.DrawRectangle(Pens.Black, recDraw)
        End Using
    End Sub


#End Region

#Region "Draw Text"
    ''' <summary>
    ''' X and Y are in the picture box's own coordinates; the text is gone at the next repaint.
    ''' </summary>
    Sub DrawText(ByVal Text As String, ByVal Brush As Brush, ByVal X As Integer, ByVal Y As Integer)
        Using g As Graphics = Me.imgPreview.CreateGraphics, f As New Font("Arial", 12)
            g.DrawString(Text, f, Brush, X, Y)
        End Using
    End Sub

#End Region

#Region "Draw Preview Video"
    Sub DrawPreviewVideo()
        ControlPaint.FillReversibleRectangle(recPreviewVideo, Color.Black)
        recPreviewVideo.Height = recSelector.Height
        recPreviewVideo.Width = recSelector.Width
        recPreviewVideo.X = recSelector.X
        recPreviewVideo.Y = recSelector.Y

        Dim recDraw As Rectangle = Me.imgPreview.RectangleToClient(Me.recPreviewVideo)
        Using g As Graphics = Me.imgPreview.CreateGraphics, f As New Font("Arial", 12)
            g.DrawString("Preview Video", f, Brushes.White, CInt(recDraw.X - (recDraw.Width / 2)), CInt(recDraw.Y - recDraw.Height / 2))
            g.DrawRectangle(Pens.Black, recDraw)
        End Using
    End Sub


#End Region

End Class
