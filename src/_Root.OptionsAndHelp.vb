' Partial form class that declares the options and help controls and handles two events: the menu
' item's click opens the about box modally, and leaving the form ends the whole application. The
' WithEvents fields let event handlers in any part of this partial class bind to these controls
' through Handles clauses.
Partial Public Class _Root
    Inherits MetroFramework.Forms.MetroForm

    Friend WithEvents MetroLabelDefUnits As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroButtonDefUnits As MetroFramework.Controls.MetroButton
    Friend WithEvents MetroLabelLang As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroListViewLang As MetroFramework.Controls.MetroListView
    Friend WithEvents MetroLabelColor As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' The four colour tiles are separate fields, so a handler must name each tile it listens to.
    ''' </summary>
    Friend WithEvents MetroTileLime As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileGreen As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileBlue As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileBrown As MetroFramework.Controls.MetroTile
    Friend WithEvents PictureBox1 As System.Windows.Forms.PictureBox
    Friend WithEvents MetroLabel3 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel2 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel4 As MetroFramework.Controls.MetroLabel
    Friend WithEvents LabelCopy4 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy2 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy3 As System.Windows.Forms.Label
    Friend WithEvents LabelCopy1 As System.Windows.Forms.Label
    Friend WithEvents MetroButtonLicense As MetroFramework.Controls.MetroButton
    Friend WithEvents MetroLabel7 As MetroFramework.Controls.MetroLabel
    Friend WithEvents PictureBox4 As System.Windows.Forms.PictureBox
    Friend WithEvents MetroLabel1 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel6 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel5 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel8 As MetroFramework.Controls.MetroLabel
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents MetroLabel10 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel9 As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabel11 As MetroFramework.Controls.MetroLabel
    Friend WithEvents PictureBox5 As System.Windows.Forms.PictureBox
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents MetroLabel12 As MetroFramework.Controls.MetroLabel

    ''' <summary>
    ''' Bound through Handles, so the menu item's click runs this method without explicit wiring.
    ''' </summary>
    Private Sub OnAboutClick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AcercaDeToolStripMenuItem.Click
        ' ShowDialog blocks here until the about box closes, and this form takes no input
        ' meanwhile.
        AboutBox1.ShowDialog()
    End Sub

    Private Sub _Root_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Leave
        ' Application.Exit closes every open form and stops the message loop, so whenever Leave is
        ' raised here the entire program ends, not just this window.
        Application.Exit()
    End Sub

End Class
