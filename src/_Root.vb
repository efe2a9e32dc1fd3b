' Declares the main MetroForm window as a designer-managed partial class. It holds the controls
' for the welcome, equipment and settings areas as Friend WithEvents fields, so event handlers in
' the class can attach with Handles clauses. The controls include language choices, colour tiles,
' captions, links, images and the pressure and flow inputs. Public Double fields hold pressure,
' flow rate and specific gravity, and private fields keep the version-check state.
<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class _Root
    Inherits MetroFramework.Forms.MetroForm

    'Requerido por el Diseñador de Windows Forms

    Friend WithEvents EspanolToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The language menu items use the standard ToolStripMenuItem, while most other controls here
    ''' come from MetroFramework. Both kinds take events through the same WithEvents mechanism.
    ''' </summary>
    Friend WithEvents PortuguesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TabPageEquip As System.Windows.Forms.TabPage
    Friend WithEvents DefUnitsLabel As MetroFramework.Controls.MetroLabel
    Friend WithEvents DefUnitsButton As MetroFramework.Controls.MetroButton
    Friend WithEvents LangLabel As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabelTemplLoc As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroButtonTemplLoc As MetroFramework.Controls.MetroButton
    ''' <summary>
    ''' The language list is a MetroListView. If items get images, they come from an ImageList
    ''' assigned to the list.
    ''' </summary>
    Friend WithEvents LangListView As MetroFramework.Controls.MetroListView
    Friend WithEvents ColorLabel As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' Each colour tile is its own WithEvents MetroTile field. A click handler therefore needs
    ''' either one Handles clause per tile or a shared handler listing them all.
    ''' </summary>
    Friend WithEvents LimeTile As MetroFramework.Controls.MetroTile
    Friend WithEvents GreenTile As MetroFramework.Controls.MetroTile
    Friend WithEvents BlueTile As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileYellow As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileRed As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTilePurple As MetroFramework.Controls.MetroTile
    Friend WithEvents BrownTile As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileOrange As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroTileTeal As MetroFramework.Controls.MetroTile
    Friend WithEvents MetroLabelBelvitia As MetroFramework.Controls.MetroLabel
    Friend WithEvents FirstPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents Caption3Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption2Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption4Label As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' The Copy labels are plain Windows Forms Label controls rather than MetroLabel. They do not
    ''' follow the Metro theme styling that the Caption labels get.
    ''' </summary>
    Friend WithEvents Copy4Label As System.Windows.Forms.Label
    Friend WithEvents Copy2Label As System.Windows.Forms.Label
    Friend WithEvents Copy3Label As System.Windows.Forms.Label
    Friend WithEvents Copy1Label As System.Windows.Forms.Label
    Friend WithEvents LabelLegales As System.Windows.Forms.Label
    Friend WithEvents LicenseButton As MetroFramework.Controls.MetroButton
    Friend WithEvents Caption7Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents FourthPictureBox As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' A LinkLabel raises LinkClicked when its link text is clicked. Opening the mail or web target
    ''' is up to whatever handles that event.
    ''' </summary>
    Friend WithEvents LinkLabelMail As System.Windows.Forms.LinkLabel
    Friend WithEvents PictureBox3 As System.Windows.Forms.PictureBox
    Friend WithEvents LinkLabelWebsite As System.Windows.Forms.LinkLabel
    Friend WithEvents TabPageWelcome As System.Windows.Forms.TabPage
    Friend WithEvents Caption1Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption6Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption5Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption8Label As MetroFramework.Controls.MetroLabel
    ''' <summary>
    ''' The GroupBox is a standard container, so the P, Q and SG inputs inside it move and hide
    ''' together with it.
    ''' </summary>
    Friend WithEvents GroupBox As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents SgTextBox As System.Windows.Forms.TextBox
    Friend WithEvents QTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents PTextBox As System.Windows.Forms.TextBox
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents Caption10Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption9Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents Caption11Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents PictureBox7 As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox6 As System.Windows.Forms.PictureBox
    Friend WithEvents FifthPictureBox As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBox2 As System.Windows.Forms.PictureBox
    ''' <summary>
    ''' ImageList is a component rather than a visible control. Other controls refer to its images
    ''' by index or key.
    ''' </summary>
    Friend WithEvents ImageList As System.Windows.Forms.ImageList
    Friend WithEvents Caption12Label As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabelMinSysTrayTip As MetroFramework.Controls.MetroLabel
    Friend WithEvents MetroLabelMetroUITip As MetroFramework.Controls.MetroLabel

    ''' <summary>
    ''' Pressure, FlowRate and SpecificGravity are plain public fields without change notification.
    ''' Each starts at 0.0 until code assigns it, so any calculation that reads them before they are
    ''' set sees zero.
    ''' </summary>
    Public Pressure As Double
    Public FlowRate As Double
    Public SpecificGravity As Double
    ''' <summary>
    ''' The latest version that the version check reads from the web page, as a number.
    ''' </summary>
    Private _latestVersion As Integer
    ''' <summary>
    ''' The latest version as the web page gives it.
    ''' </summary>
    Private _latestVersionText As String
    ''' <summary>
    ''' This program's version, as a number.
    ''' </summary>
    Private _currentVersion As Integer
End Class
