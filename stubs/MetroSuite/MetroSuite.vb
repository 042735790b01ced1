' Stand-in for the MetroSuite control library (no registry serves it). It holds only the types and
' members that the installer's Form1 uses, each derived from the nearest Windows Forms control, so
' that buttons click, tabs switch, text boxes raise TextChanged and the switch toggles for real.
' The Metro look (animations, custom drawing of tabs and borders) is not rebuilt.

Namespace Design
    Public Enum Style
        Light
        Dark
    End Enum
End Namespace

Public Class MetroForm
    Inherits Form
End Class

Friend Module StyleColors
    ' Light is the white look of the wizard; Dark greys a control out.
    Sub Apply(c As Control, style As Design.Style, lightBack As Color)
        If style = Design.Style.Dark Then
            c.BackColor = Color.FromArgb(64, 64, 64)
            c.ForeColor = Color.White
        Else
            c.BackColor = lightBack
            c.ForeColor = Color.Black
        End If
    End Sub
End Module

Public Class MetroControlBox
    Inherits Control

    Const BoxWidth As Integer = 36
    Public Property BoxMaximize As Boolean = True
    Public Property BoxMinimize As Boolean = True
    Public Property FormHeight As Integer
    Public Property FormWidth As Integer

    ' The boxes from the right: close, then maximize and minimize where they are on.
    Function Boxes() As List(Of String)
        Dim list As New List(Of String) From {"X"}
        If BoxMaximize Then list.Add("□")
        If BoxMinimize Then list.Add("_")
        Return list
    End Function

    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim list = Boxes()
        For i As Integer = 0 To list.Count - 1
            Dim r As New Rectangle(Width - (i + 1) * BoxWidth, 0, BoxWidth, Height)
            TextRenderer.DrawText(e.Graphics, list(i), Font, r, Color.Black)
        Next
    End Sub

    Protected Overrides Sub OnMouseClick(e As MouseEventArgs)
        MyBase.OnMouseClick(e)
        Dim list = Boxes()
        Dim i As Integer = (Width - e.X) \ BoxWidth
        Dim form As Form = FindForm()
        If form Is Nothing OrElse i < 0 OrElse i >= list.Count Then Return
        Select Case list(i)
            Case "X"
                form.Close()
            Case "□"
                form.WindowState = If(form.WindowState = FormWindowState.Maximized, FormWindowState.Normal, FormWindowState.Maximized)
            Case "_"
                form.WindowState = FormWindowState.Minimized
        End Select
    End Sub
End Class

Public Class MetroTabControl
    Inherits TabControl

    Public Class MainColorScheme
        Public Property BackColorTabPage As Color
        Public Property BorderColor As Color
        Public Property LineColor As Color
        Public Property NotSelectedTabColor1 As Color
        Public Property NotSelectedTabColor2 As Color
        Public Property NotSelectedTabColor3 As Color
        Public Property PolygonColor As Color
        Public Property SelectedTabColor1 As Color
        Public Property SelectedTabColor2 As Color
        Public Property SelectedTabColor3 As Color
    End Class

    Public Property ColorScheme As New MainColorScheme
    Public Property DoAnimation As Boolean
    Public Property DrawPolygon As Boolean
    Public Property FontNotSelectedTabs As Font
    Public Property FontSelectedTab As Font
    Public Property SelectedTabBold As Boolean
    Public Property Speed As Integer

    Public Sub New()
        DrawMode = TabDrawMode.OwnerDrawFixed
    End Sub

    ' The tabs are written across, the selected one in the scheme's border colour.
    Protected Overrides Sub OnDrawItem(e As DrawItemEventArgs)
        Dim selected As Boolean = e.Index = SelectedIndex
        Using b As New SolidBrush(If(selected, ColorScheme.SelectedTabColor1, ColorScheme.NotSelectedTabColor1))
            e.Graphics.FillRectangle(b, e.Bounds)
        End Using
        TextRenderer.DrawText(e.Graphics, TabPages(e.Index).Text, If(If(selected, FontSelectedTab, FontNotSelectedTabs), Font), e.Bounds, If(selected, ColorScheme.BorderColor, Color.Black))
        MyBase.OnDrawItem(e)
    End Sub
End Class

Public Class MetroButton
    Inherits Button

    Public Class MainColorScheme
        Public Property BackgroundColorHover As Color = Color.White
        Public Property BackgroundColorNormal As Color = Color.White
        Public Property BackgroundColorPressed As Color = Color.Gray
        Public Property BorderColor As Color = Color.Gray
        Public Property BorderColorHover As Color = Color.Gray
        Public Property BorderColorPressed As Color = Color.Gray
    End Class

    Private _scheme As New MainColorScheme
    Private _style As Design.Style

    Public Sub New()
        FlatStyle = FlatStyle.Flat
    End Sub

    Public Property ColorScheme As MainColorScheme
        Get
            Return _scheme
        End Get
        Set(value As MainColorScheme)
            _scheme = value
            FlatAppearance.BorderColor = value.BorderColor
            FlatAppearance.MouseOverBackColor = value.BackgroundColorHover
            FlatAppearance.MouseDownBackColor = value.BackgroundColorPressed
            Style = _style
        End Set
    End Property

    Public Property Style As Design.Style
        Get
            Return _style
        End Get
        Set(value As Design.Style)
            _style = value
            StyleColors.Apply(Me, value, _scheme.BackgroundColorNormal)
        End Set
    End Property
End Class

Public Class MetroTextBox
    Inherits TextBox

    Public Class MainColorScheme
        Public Property BorderColorHover As Color
        Public Property BorderColorNormal As Color
        Public Property MainColor As Color = Color.White
    End Class

    Private _style As Design.Style
    Public Property BanChars As Boolean
    Public Property ColorScheme As New MainColorScheme
    Public Property DefaultText As String
    Public Property DefaultTextColor As Color
    Public Property DefaultTextNormalForeColor As Color
    Public Property IllegalChars As New List(Of Char)
    Public Property UseDefaultText As Boolean

    Public Property Style As Design.Style
        Get
            Return _style
        End Get
        Set(value As Design.Style)
            _style = value
            StyleColors.Apply(Me, value, ColorScheme.MainColor)
        End Set
    End Property

    Protected Overrides Sub OnKeyPress(e As KeyPressEventArgs)
        If BanChars AndAlso IllegalChars IsNot Nothing AndAlso IllegalChars.Contains(e.KeyChar) Then e.Handled = True
        MyBase.OnKeyPress(e)
    End Sub
End Class

Public Class MetroLabel
    Inherits Label

    Public Property ForeColorHover As Color
    Public Property ForeColorNormal As Color = Color.Black
    Public Property UseHoverMode As Boolean

    Protected Overrides Sub OnMouseEnter(e As EventArgs)
        If UseHoverMode Then ForeColor = ForeColorHover
        MyBase.OnMouseEnter(e)
    End Sub

    Protected Overrides Sub OnMouseLeave(e As EventArgs)
        If UseHoverMode Then ForeColor = ForeColorNormal
        MyBase.OnMouseLeave(e)
    End Sub
End Class

Public Class MetroLabelHeader
    Inherits MetroLabel
End Class

Public Class MetroLinkLabel
    Inherits LinkLabel
End Class

Public Class MetroProgressbar
    Inherits ProgressBar

    Public Class MainColorScheme
        Public Property BackColorHover As Color
        Public Property BackColorNormal As Color
        Public Property BorderColor As Color
        Public Property ValueColor As Color
    End Class

    Public Property ColorScheme As New MainColorScheme
    Public Property DrawBorders As Boolean
End Class

Public Class MetroSwitch
    Inherits Control

    Public Enum CurrentStatus
        Left
        Right
    End Enum

    Public Class MainColorScheme
        Public Property BackColor As Color = Color.Silver
        Public Property BorderColor As Color = Color.White
        Public Property BorderColorSwitch As Color = Color.Black
        Public Property ColorLeft As Color = Color.Green
        Public Property ColorRight As Color = Color.Red
        Public Property ColorSwitch As Color = Color.Black
        Public Property FillColor As Color = Color.Green
    End Class

    Private _status As CurrentStatus
    Public Property ColorScheme As New MainColorScheme
    Public Property UseFixedSwitchSize As Boolean
    Public Property UseMiddleStatus As Boolean

    Public Sub New()
        DoubleBuffered = True
    End Sub

    Public Property Status As CurrentStatus
        Get
            Return _status
        End Get
        Set(value As CurrentStatus)
            _status = value
            Invalidate()
        End Set
    End Property

    Protected Overrides Sub OnClick(e As EventArgs)
        Status = If(Status = CurrentStatus.Left, CurrentStatus.Right, CurrentStatus.Left)
        MyBase.OnClick(e)
    End Sub

    ' The track shows ColorLeft or ColorRight, the knob stands on the side of the status.
    Protected Overrides Sub OnPaint(e As PaintEventArgs)
        MyBase.OnPaint(e)
        Dim track As New Rectangle(0, 0, Width - 1, Height - 1)
        Using b As New SolidBrush(If(Status = CurrentStatus.Left, ColorScheme.ColorLeft, ColorScheme.ColorRight))
            e.Graphics.FillRectangle(b, track)
        End Using
        Using p As New Pen(ColorScheme.BorderColor)
            e.Graphics.DrawRectangle(p, track)
        End Using
        Dim knob As New Rectangle(If(Status = CurrentStatus.Left, 0, Width - Height), 0, Height - 1, Height - 1)
        Using b As New SolidBrush(ColorScheme.ColorSwitch)
            e.Graphics.FillRectangle(b, knob)
        End Using
    End Sub
End Class
