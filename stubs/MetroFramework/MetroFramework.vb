' Stand-in for the MetroFramework UI library, which no package registry serves: only the members
' that Belvitia calls, each done on plain Windows Forms controls. A style colours the form's top
' band and the tiles, Resizable sets whether the border resizes, a toggle is a check box.
Namespace MetroFramework

    Public Enum MetroColorStyle
        [Default] = 0
        Lime = 1
        Green = 2
        Blue = 3
        Teal = 4
        Yellow = 5
        Orange = 6
        Red = 7
        Purple = 8
        Brown = 9
    End Enum

    Public Module MetroColors
        Public Function FromStyle(ByVal style As MetroColorStyle) As Color
            Select Case style
                Case MetroColorStyle.Lime : Return Color.FromArgb(142, 188, 0)
                Case MetroColorStyle.Green : Return Color.FromArgb(0, 138, 0)
                Case MetroColorStyle.Teal : Return Color.FromArgb(0, 170, 173)
                Case MetroColorStyle.Yellow : Return Color.FromArgb(227, 200, 0)
                Case MetroColorStyle.Orange : Return Color.FromArgb(243, 119, 53)
                Case MetroColorStyle.Red : Return Color.FromArgb(209, 17, 65)
                Case MetroColorStyle.Purple : Return Color.FromArgb(124, 65, 153)
                Case MetroColorStyle.Brown : Return Color.FromArgb(160, 82, 45)
                Case Else : Return Color.FromArgb(0, 174, 219)
            End Select
        End Function
    End Module

    Namespace Components
        ''' <summary>Holds the colour style and hands it to the form that owns it.</summary>
        Public Class MetroStyleManager
            Inherits System.ComponentModel.Component

            Private _style As MetroColorStyle
            Private _owner As Forms.MetroForm

            Public Sub New()
            End Sub

            Public Sub New(ByVal container As System.ComponentModel.IContainer)
                container.Add(Me)
            End Sub

            Public Property Owner As Forms.MetroForm
                Get
                    Return _owner
                End Get
                Set(ByVal value As Forms.MetroForm)
                    _owner = value
                    Apply()
                End Set
            End Property

            Public Property Style As MetroColorStyle
                Get
                    Return _style
                End Get
                Set(ByVal value As MetroColorStyle)
                    _style = value
                    Apply()
                End Set
            End Property

            Private Sub Apply()
                ' Only repaints the owner form, whose OnPaint reads the style back. Tiles keep
                ' their own Style, so changing the manager's style here does not recolour them.
                If _owner IsNot Nothing Then _owner.Invalidate()
            End Sub
        End Class
    End Namespace

    Namespace Forms
        ''' <summary>A form with a band across its top in the colour of its style manager.</summary>
        Public Class MetroForm
            Inherits Form

            Private _manager As Components.MetroStyleManager

            Public Sub New()
                Padding = New Padding(0, 5, 0, 0)
            End Sub

            Public Property StyleManager As Components.MetroStyleManager
                Get
                    Return _manager
                End Get
                Set(ByVal value As Components.MetroStyleManager)
                    _manager = value
                    If value IsNot Nothing Then value.Owner = Me
                End Set
            End Property

            Public Property Resizable As Boolean
                Get
                    Return FormBorderStyle = FormBorderStyle.Sizable
                End Get
                Set(ByVal value As Boolean)
                    ' MetroFramework's own form has no system border and draws its frame itself,
                    ' while this stub switches the ordinary Windows border between Sizable and
                    ' FixedSingle, so the system caption and frame stay visible in both states.
                    FormBorderStyle = If(value, FormBorderStyle.Sizable, FormBorderStyle.FixedSingle)
                End Set
            End Property

            Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
                MyBase.OnPaint(e)
                Dim style As MetroColorStyle = If(_manager Is Nothing, MetroColorStyle.Default, _manager.Style)
                Using b As New SolidBrush(MetroColors.FromStyle(style))
                    e.Graphics.FillRectangle(b, 0, 0, ClientSize.Width, 5)
                End Using
            End Sub
        End Class
    End Namespace

    Namespace Controls
        Public Class MetroLabel
            Inherits Label
        End Class

        Public Class MetroButton
            Inherits Button
        End Class

        ''' <summary>A flat button filled with the colour of its own style.</summary>
        Public Class MetroTile
            Inherits Button

            Private _style As MetroColorStyle

            Public Sub New()
                FlatStyle = FlatStyle.Flat
                ForeColor = Color.White
                TextAlign = ContentAlignment.BottomLeft
                BackColor = MetroColors.FromStyle(_style)
            End Sub

            Public Property Style As MetroColorStyle
                Get
                    Return _style
                End Get
                Set(ByVal value As MetroColorStyle)
                    _style = value
                    BackColor = MetroColors.FromStyle(value)
                End Set
            End Property
        End Class

        Public Class MetroToggle
            Inherits CheckBox
        End Class

        Public Class MetroListView
            Inherits ListView
        End Class

        Public Class MetroTabControl
            Inherits TabControl
        End Class
    End Namespace
End Namespace
