' Stand-in for the VB Power Pack's TaskPane, TaskFrame and TaskFrameCornerStyle: frames whose
' caption, drawn just above each frame, expands or collapses the frame when clicked.

Public Enum TaskFrameCornerStyle
    Square
End Enum

Public Class TaskPane
    Inherits Panel

    Private corners As TaskFrameCornerStyle

    Public Property CornerStyle() As TaskFrameCornerStyle
        Get
            Return corners
        End Get
        Set(ByVal value As TaskFrameCornerStyle)
            corners = value
        End Set
    End Property
End Class

Public Class TaskFrame
    Inherits Panel

    Private Const captionHeight As Integer = 22
    Private WithEvents caption As New CaptionBar
    Private collapsed As Boolean
    Private fullHeight As Integer
    Private highlightColor As Color = SystemColors.HotTrack

    Public Property CaptionBlend() As BlendFill
        Get
            Return caption.Blend
        End Get
        Set(ByVal value As BlendFill)
            caption.Blend = value
            caption.Invalidate()
        End Set
    End Property

    Public Property CaptionHighlightColor() As Color
        Get
            Return highlightColor
        End Get
        Set(ByVal value As Color)
            highlightColor = value
        End Set
    End Property

    ' Collapsed, the frame keeps its caption and shrinks to no height.
    Public Property IsExpanded() As Boolean
        Get
            Return Not collapsed
        End Get
        Set(ByVal value As Boolean)
            collapsed = Not value
            MyBase.SetBoundsCore(Left, Top, Width, If(value, fullHeight, 0), BoundsSpecified.Height)
        End Set
    End Property

    Protected Overrides Sub SetBoundsCore(ByVal x As Integer, ByVal y As Integer, ByVal width As Integer, ByVal height As Integer, ByVal specified As BoundsSpecified)
        If Not collapsed OrElse (specified And BoundsSpecified.Height) <> 0 Then fullHeight = height
        MyBase.SetBoundsCore(x, y, width, If(collapsed, 0, height), specified)
    End Sub

    ' A collapsed frame keeps its expanded height scaled too.
    Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        Dim unscaled As Integer = fullHeight
        MyBase.ScaleControl(factor, specified)
        If collapsed Then fullHeight = CInt(unscaled * factor.Height)
    End Sub

    Protected Overrides Sub SetVisibleCore(ByVal value As Boolean)
        MyBase.SetVisibleCore(value)
        If caption IsNot Nothing Then caption.Visible = value
    End Sub

    Protected Overrides Sub OnParentChanged(ByVal e As EventArgs)
        MyBase.OnParentChanged(e)
        If Parent IsNot Nothing AndAlso caption IsNot Nothing Then Parent.Controls.Add(caption)
        placeCaption()
    End Sub

    Protected Overrides Sub OnLocationChanged(ByVal e As EventArgs)
        MyBase.OnLocationChanged(e)
        placeCaption()
    End Sub

    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)
        placeCaption()
    End Sub

    Protected Overrides Sub OnTextChanged(ByVal e As EventArgs)
        MyBase.OnTextChanged(e)
        If caption IsNot Nothing Then caption.Text = Text
    End Sub

    Private Sub placeCaption()
        If caption IsNot Nothing Then caption.SetBounds(Left, Top - captionHeight, Width, captionHeight)
    End Sub

    Private Sub caption_Click(ByVal sender As Object, ByVal e As EventArgs) Handles caption.Click
        IsExpanded = collapsed
    End Sub

    Private Sub caption_MouseEnter(ByVal sender As Object, ByVal e As EventArgs) Handles caption.MouseEnter
        caption.ForeColor = highlightColor
    End Sub

    Private Sub caption_MouseLeave(ByVal sender As Object, ByVal e As EventArgs) Handles caption.MouseLeave
        caption.ForeColor = SystemColors.ControlText
    End Sub

    Private Class CaptionBar
        Inherits Label

        Public Blend As BlendFill

        Public Sub New()
            Cursor = Cursors.Hand
            TextAlign = ContentAlignment.MiddleLeft
        End Sub

        Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
            If Blend Is Nothing Then
                MyBase.OnPaintBackground(e)
            Else
                Blend.Fill(e.Graphics, ClientRectangle)
            End If
        End Sub

        ' The frame places its caption after it is scaled itself.
        Protected Overrides Sub ScaleControl(ByVal factor As SizeF, ByVal specified As BoundsSpecified)
        End Sub
    End Class
End Class
