''' <summary>
''' The window's frame: a header band with the caption, and a press in that band drags the form.
''' </summary>
Public Class RedemptionForm
    Inherits ContainerControl

    Private Const HeaderHeight As Integer = 30
    Private Shared ReadOnly Noise As TextureBrush = NoiseBrush()
    Private _BackgroundNoise As Boolean
    Private Moving As Boolean
    Private MoveStart As Point

    Public Property BackgroundNoise As Boolean
        Get
            Return _BackgroundNoise
        End Get
        Set(value As Boolean)
            _BackgroundNoise = value
            Invalidate()
        End Set
    End Property

    Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw, True)
        BackColor = Color.FromArgb(51, 56, 60)
        ForeColor = Color.White
    End Sub

    Private Shared Function NoiseBrush() As TextureBrush
        Dim Texture As New Bitmap(64, 64)
        Dim Rnd As New Random
        For X As Integer = 0 To 63
            For Y As Integer = 0 To 63
                Texture.SetPixel(X, Y, Color.FromArgb(Rnd.Next(12), Color.White))
            Next
        Next
        Return New TextureBrush(Texture)
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim G As Graphics = e.Graphics
        G.Clear(BackColor)
        If _BackgroundNoise Then G.FillRectangle(Noise, ClientRectangle)
        Dim Header As New Rectangle(0, 0, Width, HeaderHeight)
        Using Band As New LinearGradientBrush(Header, Color.FromArgb(70, 76, 82), Color.FromArgb(40, 44, 48), 90)
            G.FillRectangle(Band, Header)
        End Using
        Using Caption As New SolidBrush(ForeColor)
            G.DrawString(Text, Font, Caption, 8, (HeaderHeight - Font.Height) \ 2)
        End Using
        G.DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        If e.Button = MouseButtons.Left AndAlso e.Y < HeaderHeight Then
            Moving = True
            MoveStart = e.Location
        End If
        MyBase.OnMouseDown(e)
    End Sub

    ''' <summary>
    ''' The form moves with this control, so the pointer's offset from MoveStart is its travel.
    ''' </summary>
    Protected Overrides Sub OnMouseMove(e As MouseEventArgs)
        If Moving Then
            Dim Owner As Form = FindForm()
            Owner.Location = New Point(Owner.Left + e.X - MoveStart.X, Owner.Top + e.Y - MoveStart.Y)
        End If
        MyBase.OnMouseMove(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        Moving = False
        MyBase.OnMouseUp(e)
    End Sub
End Class

''' <summary>
''' Keeps a MouseState and draws each one in its own shade.
''' </summary>
Public Class RedemptionButton
    Inherits Control

    ''' <summary>
    ''' In the order of StringAlignment Near, Center, Far, which OnPaint casts it to.
    ''' </summary>
    Public Enum HorizontalAlignment
        Left
        Center
        Right
    End Enum

    Private State As MouseState
    Private _TextAlign As HorizontalAlignment = HorizontalAlignment.Center

    Public Property TextAlign As HorizontalAlignment
        Get
            Return _TextAlign
        End Get
        Set(value As HorizontalAlignment)
            _TextAlign = value
            Invalidate()
        End Set
    End Property

    Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
    End Sub

    Private Sub SetState(value As MouseState)
        State = value
        Invalidate()
    End Sub

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        SetState(MouseState.Over)
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseDown(e As MouseEventArgs)
        SetState(MouseState.Down)
        MyBase.OnMouseDown(e)
    End Sub

    Protected Overrides Sub OnMouseUp(e As MouseEventArgs)
        SetState(MouseState.Over)
        MyBase.OnMouseUp(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        SetState(MouseState.None)
        MyBase.OnMouseLeave(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Dim Top, Bottom As Color
        Select Case State
            Case MouseState.Over
                Top = Color.FromArgb(88, 96, 104) : Bottom = Color.FromArgb(60, 66, 72)
            Case MouseState.Down
                Top = Color.FromArgb(40, 44, 48) : Bottom = Color.FromArgb(60, 66, 72)
            Case Else
                Top = Color.FromArgb(70, 76, 82) : Bottom = Color.FromArgb(48, 52, 56)
        End Select
        Dim Face As New Rectangle(0, 0, Width - 1, Height - 1)
        Using Fill As New LinearGradientBrush(Face, Top, Bottom, 90)
            e.Graphics.FillRectangle(Fill, Face)
        End Using
        e.Graphics.DrawRectangle(Pens.Black, Face)
        Using Format As New StringFormat With {.LineAlignment = StringAlignment.Center}, Ink As New SolidBrush(ForeColor)
            Format.Alignment = CType(_TextAlign, StringAlignment)
            e.Graphics.DrawString(Text, Font, Ink, New Rectangle(4, 0, Width - 8, Height), Format)
        End Using
    End Sub
End Class

''' <summary>
''' A label in the theme's colours, which Form4 sets.
''' </summary>
Public Class RedemptionLabel
    Inherits Label
End Class

''' <summary>
''' A framed box around a TextBox, which takes the typing and inherits this control's Font and ForeColor.
''' </summary>
Public Class RedemptionTextBox
    Inherits Control

    Private ReadOnly Box As New TextBox With {.BorderStyle = BorderStyle.None, .BackColor = Color.FromArgb(43, 47, 51)}

    Public Property MaxLength As Integer
        Get
            Return Box.MaxLength
        End Get
        Set(value As Integer)
            Box.MaxLength = value
        End Set
    End Property

    Public Property MultiLine As Boolean
        Get
            Return Box.Multiline
        End Get
        Set(value As Boolean)
            Box.Multiline = value
        End Set
    End Property

    Public Property TextAlign As HorizontalAlignment
        Get
            Return Box.TextAlign
        End Get
        Set(value As HorizontalAlignment)
            Box.TextAlign = value
        End Set
    End Property

    Public Property UseSystemPasswordChar As Boolean
        Get
            Return Box.UseSystemPasswordChar
        End Get
        Set(value As Boolean)
            Box.UseSystemPasswordChar = value
        End Set
    End Property

    Public Overrides Property Text As String
        Get
            Return Box.Text
        End Get
        Set(value As String)
            Box.Text = value
        End Set
    End Property

    Sub New()
        SetStyle(ControlStyles.UserPaint Or ControlStyles.AllPaintingInWmPaint Or ControlStyles.OptimizedDoubleBuffer Or ControlStyles.ResizeRedraw Or ControlStyles.SupportsTransparentBackColor, True)
        Controls.Add(Box)
    End Sub

    Protected Overrides Sub OnResize(e As EventArgs)
        Box.SetBounds(5, 5, Width - 10, Height - 10)
        MyBase.OnResize(e)
    End Sub

    Protected Overrides Sub OnGotFocus(e As EventArgs)
        Box.Focus()
        MyBase.OnGotFocus(e)
    End Sub

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        Using Fill As New SolidBrush(Box.BackColor)
            e.Graphics.FillRectangle(Fill, ClientRectangle)
        End Using
        e.Graphics.DrawRectangle(Pens.Black, 0, 0, Width - 1, Height - 1)
    End Sub
End Class

''' <summary>
''' Draws its own items: the text in ForeColor on BackColor, the selected one highlighted.
''' </summary>
Public Class RedemptionListBox
    Inherits ListBox

    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        If e.Index < 0 Then Return
        Dim Back As Color = BackColor
        If (e.State And DrawItemState.Selected) = DrawItemState.Selected Then Back = Color.FromArgb(78, 90, 104)
        Using Fill As New SolidBrush(Back), Ink As New SolidBrush(ForeColor)
            e.Graphics.FillRectangle(Fill, e.Bounds)
            e.Graphics.DrawString(GetItemText(Items(e.Index)), Font, Ink, e.Bounds.X + 2, e.Bounds.Y)
        End Using
        MyBase.OnDrawItem(e)
    End Sub
End Class
