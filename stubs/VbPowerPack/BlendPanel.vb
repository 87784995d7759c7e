' Stand-in for the VB Power Pack's BlendPanel, BlendFill and BlendStyle: a panel painted with
' a two-colour gradient.

Public Enum BlendStyle
    Horizontal
    Vertical
End Enum

Public Class BlendFill
    Private style As BlendStyle
    Private startColor As Color
    Private finishColor As Color

    Public Sub New(ByVal style As BlendStyle, ByVal startColor As Color, ByVal finishColor As Color)
        Me.style = style
        Me.startColor = startColor
        Me.finishColor = finishColor
    End Sub

    ' Paints the gradient over the rectangle, from left to right or from top to bottom.
    Friend Sub Fill(ByVal g As Graphics, ByVal rect As Rectangle)
        If rect.Width <= 0 OrElse rect.Height <= 0 Then Exit Sub
        Dim angle As Single = If(style = BlendStyle.Vertical, 90, 0)
        Using brush As New LinearGradientBrush(rect, startColor, finishColor, angle)
            g.FillRectangle(brush, rect)
        End Using
    End Sub
End Class

Public Class BlendPanel
    Inherits Panel

    Private blendFill As BlendFill

    Public Property Blend() As BlendFill
        Get
            Return blendFill
        End Get
        Set(ByVal value As BlendFill)
            blendFill = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaintBackground(ByVal e As PaintEventArgs)
        If blendFill Is Nothing Then
            MyBase.OnPaintBackground(e)
        Else
            blendFill.Fill(e.Graphics, ClientRectangle)
        End If
    End Sub
End Class
