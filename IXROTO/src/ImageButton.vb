''' <summary>
''' A button drawn with a picture (InputImage) and its Text on top. Click and KeyDown come from Control.
''' </summary>
Public Class ImageButton
    Inherits System.Windows.Forms.Control

    Private m_InputImage As Image

    Public Property InputImage() As Image
        Get
            Return m_InputImage
        End Get
        Set(ByVal value As Image)
            m_InputImage = value
            Me.Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnPaint(ByVal e As System.Windows.Forms.PaintEventArgs)
        If m_InputImage IsNot Nothing Then
            e.Graphics.DrawImage(m_InputImage, Me.ClientRectangle)
        End If
        ' 그림이 없는 자리는 글자로 알아볼 수 있게 한다.
        TextRenderer.DrawText(e.Graphics, Me.Text, Me.Font, Me.ClientRectangle, Me.ForeColor)
        MyBase.OnPaint(e)
    End Sub

End Class
