' Stand-in for the DevComponents DotNetBar control library, which no registry serves: only the
' members that the installer's forms call, each control built on its System.Windows.Forms
' counterpart.
Imports System.Text.RegularExpressions

''' <summary>
''' Imitates the DotNetBar controls that the installer's forms use, each built on its Windows Forms
''' counterpart. The enums hold only the values those forms set. The style and colour properties are
''' only stored, so none of the scheme colours, gradients or rounded corners that the library paints
''' are drawn here.
''' </summary>
Public Enum eDotNetBarStyle
    Office2007
End Enum

Public Enum eColorSchemePart
    PanelBackground
    PanelBackground2
    PanelBorder
    PanelText
End Enum

Public Enum eStyleBorderType
    Solid
End Enum

Public Enum eCornerType
    Rounded
End Enum

Public Enum eStyleTextAlignment
    Near
    Center
End Enum

Public Enum eButtonColor
    OrangeWithBackground
End Enum

Public Class Office2007Form
    Inherits Form
End Class

Public Class ButtonX
    Inherits Button
    Public Property ColorTable As eButtonColor
End Class

Public Class LabelX
    Inherits Label

    Public Sub New()
        TextAlign = ContentAlignment.MiddleLeft
    End Sub
End Class

Namespace Controls

    Public Class TextBoxX
        Inherits TextBox
        Public ReadOnly Property Border As New ElementStyle
    End Class

    ''' <summary>The style that the Designer files give a panel or a text box border.</summary>
    Public Class ElementStyle
        Public Property [Class] As String
        Public Property BackColor2SchemePart As eColorSchemePart
        Public Property BackColorGradientAngle As Integer
        Public Property BackColorSchemePart As eColorSchemePart
        Public Property BorderBottom As eStyleBorderType
        Public Property BorderBottomWidth As Integer
        Public Property BorderColorSchemePart As eColorSchemePart
        Public Property BorderLeft As eStyleBorderType
        Public Property BorderLeftWidth As Integer
        Public Property BorderRight As eStyleBorderType
        Public Property BorderRightWidth As Integer
        Public Property BorderTop As eStyleBorderType
        Public Property BorderTopWidth As Integer
        Public Property CornerDiameter As Integer
        Public Property CornerType As eCornerType
        Public Property TextAlignment As eStyleTextAlignment
        Public Property TextColorSchemePart As eColorSchemePart
        Public Property TextLineAlignment As eStyleTextAlignment
    End Class

    ''' <summary>A bordered panel with its Text as a caption above the controls added to it.</summary>
    Public Class GroupPanel
        Inherits Panel
        Private ReadOnly caption As New Label With {.Dock = DockStyle.Top, .Visible = False, .TextAlign = ContentAlignment.MiddleCenter}
        Private ReadOnly canvas As New Panel With {.Dock = DockStyle.Fill}
        Public ReadOnly Property Style As New ElementStyle
        Public Property CanvasColor As Color
        Public Property ColorSchemeStyle As eDotNetBarStyle

        Public Sub New()
            BorderStyle = BorderStyle.FixedSingle
            MyBase.Controls.Add(canvas)
            MyBase.Controls.Add(caption)
        End Sub

        Public Overrides Property Text As String
            Get
                Return caption.Text
            End Get
            Set(ByVal value As String)
                caption.Text = value
                caption.Visible = value <> ""
            End Set
        End Property

        Protected Overrides Function CreateControlsInstance() As ControlCollection
            Return New CanvasControls(Me)
        End Function

        ' Sends the controls that the forms add to the canvas below the caption.
        Private Class CanvasControls
            Inherits ControlCollection

            Public Sub New(ByVal owner As GroupPanel)
                MyBase.New(owner)
            End Sub

            Public Overrides Sub Add(ByVal value As Control)
                Dim panel As GroupPanel = DirectCast(Owner, GroupPanel)
                If value Is panel.caption OrElse value Is panel.canvas Then
                    MyBase.Add(value)
                Else
                    panel.canvas.Controls.Add(value)
                End If
            End Sub
        End Class
    End Class

    ''' <summary>Draws the text of its markup, without the tags.</summary>
    Public Class ReflectionLabel
        Inherits Label

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            ' Each run of tags becomes one space, and the text is drawn centred with no markup
            ' formatting and no mirrored reflection, unlike the library's ReflectionLabel, which
            ' renders both.
            Dim plain As String = Regex.Replace(Text, "(<[^>]*>)+", " ").Trim()
            TextRenderer.DrawText(e.Graphics, plain, Font, ClientRectangle, ForeColor, TextFormatFlags.HorizontalCenter Or TextFormatFlags.VerticalCenter)
        End Sub
    End Class
End Namespace
