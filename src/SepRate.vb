' Declares the SepRate window as a designer-generated Windows Forms class. Every control on its
' toolstrip, tab pages, group boxes and panels is held in a Friend WithEvents field, so handler
' methods can bind to it through Handles clauses. The form's working values are kept in public
' Double, String and Boolean fields, grouped under the Spanish section comments. Those value
' fields have no initializers, so each starts at its type's default (0.0, Nothing or False) until
' some code assigns it. Any code holding a SepRate reference can read or overwrite them directly.
Imports MetroFramework

Imports System.Windows.Forms
Imports System.Windows.Forms.VisualStyles.VisualStyleElement
Imports System.Drawing.Printing
Imports System.Drawing.Drawing2D
Imports System.ComponentModel.Component


<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class SepRate
    Inherits System.Windows.Forms.Form

    'Requerido por el Diseñador de Windows Forms
    Private _components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Every control field spells out System.Windows.Forms in full. With the VisualStyleElement
    ''' import in scope, short names such as TextBox, ComboBox, Button or ToolTip could also resolve
    ''' to nested classes of VisualStyleElement and become ambiguous. WithEvents makes each field a
    ''' property whose setter unhooks Handles-bound methods from the old control and hooks them to
    ''' the new one, so swapping a control at run time keeps its handlers.
    ''' </summary>
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripDropDownButton1 As System.Windows.Forms.ToolStripDropDownButton
    Friend WithEvents ImportFromHYSYSToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LoadToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SaveToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripLabel1 As System.Windows.Forms.ToolStripLabel
    ''' <summary>
    ''' ComboBoxMethod sits on the toolstrip rather than on a tab. Because it is a
    ''' ToolStripComboBox, its Items and SelectedIndex are reached directly on the toolstrip item.
    ''' </summary>
    Friend WithEvents ComboBoxMethod As System.Windows.Forms.ToolStripComboBox
    Friend WithEvents TextBox4 As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBox1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox3 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox5 As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents TextBox6 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox9 As System.Windows.Forms.TextBox
    Friend WithEvents TextBox10 As System.Windows.Forms.TextBox
    Friend WithEvents ExportToExcelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NewToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The save and open dialogs are created once and reused. ShowDialog returns a DialogResult,
    ''' and their FileName property holds the last chosen path. WithEvents lets a FileOk handler
    ''' bind to them.
    ''' </summary>
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents ToolStripDropDownButton2 As System.Windows.Forms.ToolStripDropDownButton
    ''' <summary>
    ''' A single ImageList lets several controls share the same images, picked by index or key.
    ''' </summary>
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents SelectStandardSizeToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' One ToolTip component serves many controls; each control gets its own text through
    ''' SetToolTip.
    ''' </summary>
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    ''' <summary>
    ''' The three TabPage fields are declared apart from TabControl1. A page is only shown once it
    ''' is in that control's TabPages collection.
    ''' </summary>
    Friend WithEvents TabPageMsgs As System.Windows.Forms.TabPage
    Friend WithEvents ListViewMsgs As System.Windows.Forms.ListView
    Friend WithEvents TabPageLevels As System.Windows.Forms.TabPage
    Friend WithEvents GroupNozz As System.Windows.Forms.GroupBox
    Friend WithEvents Label26 As System.Windows.Forms.Label
    Friend WithEvents Label25 As System.Windows.Forms.Label
    Friend WithEvents Label23 As System.Windows.Forms.Label
    ''' <summary>
    ''' Setting Visible on a Panel such as PanelHeavyNozzle, PanelHeavyNLLTau or PanelHeavyProps
    ''' shows or hides every child control inside it in one assignment.
    ''' </summary>
    Friend WithEvents PanelHeavyNozzle As System.Windows.Forms.Panel
    Friend WithEvents Label27 As System.Windows.Forms.Label
    Friend WithEvents TextBoxNozzleOutH As System.Windows.Forms.TextBox
    Friend WithEvents LabelNozzleOutH As System.Windows.Forms.Label
    Friend WithEvents LabelNozzleIn As System.Windows.Forms.Label
    Friend WithEvents TextBoxNozzleIn As System.Windows.Forms.TextBox
    Friend WithEvents LabelNozzleOutL As System.Windows.Forms.Label
    Friend WithEvents LabelNozzleOutGas As System.Windows.Forms.Label
    Friend WithEvents TextBoxNozzleOutL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNozzleOutGas As System.Windows.Forms.TextBox
    ''' <summary>
    ''' ButtonGoLL and ButtonGo are separate buttons, each raising its own Click event. A handler
    ''' bound to one does not run for the other.
    ''' </summary>
    Friend WithEvents ButtonGoLL As System.Windows.Forms.Button
    Friend WithEvents GroupBoxLLH As System.Windows.Forms.GroupBox
    ''' <summary>
    ''' Each ComboBox here is declared beside a TextBox with a matching suffix, such as ComboBoxILLL
    ''' with TextBoxILLL. The pairing shows only in the names; nothing in these declarations links
    ''' the two controls.
    ''' </summary>
    Friend WithEvents ComboBoxILLL As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxINLL2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label29 As System.Windows.Forms.Label
    Friend WithEvents Label30 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxIHLL As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxILLL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxINLL2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxIHLL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHoldupH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSurgeH As System.Windows.Forms.TextBox
    Friend WithEvents LabelHoldupH As System.Windows.Forms.Label
    Friend WithEvents LabelSurgeH As System.Windows.Forms.Label
    Friend WithEvents LabelINLL2 As System.Windows.Forms.Label
    Friend WithEvents LabelILLL As System.Windows.Forms.Label
    Friend WithEvents LabelIHLL As System.Windows.Forms.Label
    Friend WithEvents GroupBoxLLL As System.Windows.Forms.GroupBox
    Friend WithEvents Label22 As System.Windows.Forms.Label
    Friend WithEvents Label21 As System.Windows.Forms.Label
    Friend WithEvents LabelSurgeL As System.Windows.Forms.Label
    Friend WithEvents LabelHoldupL As System.Windows.Forms.Label
    Friend WithEvents ComboBoxHLL As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxNLL2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxLLL As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxHLL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxNLL2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxSurgeL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxHoldupL As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxLLL As System.Windows.Forms.TextBox
    Friend WithEvents LabelHLL As System.Windows.Forms.Label
    Friend WithEvents LabelLLL As System.Windows.Forms.Label
    Friend WithEvents LabelNLL2 As System.Windows.Forms.Label
    Friend WithEvents TabPageVessel As System.Windows.Forms.TabPage
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents GroupDim As System.Windows.Forms.GroupBox
    Friend WithEvents ComboBoxME As System.Windows.Forms.ComboBox
    Friend WithEvents PanelHe As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxHe As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxHe As System.Windows.Forms.TextBox
    Friend WithEvents LabelHe As System.Windows.Forms.Label
    Friend WithEvents PanelHeavyNLLTau As System.Windows.Forms.Panel
    Friend WithEvents Label19 As System.Windows.Forms.Label
    Friend WithEvents TextBoxINLL As System.Windows.Forms.TextBox
    Friend WithEvents LabelTauH As System.Windows.Forms.Label
    Friend WithEvents LabelINLL As System.Windows.Forms.Label
    Friend WithEvents ComboBoxINLL As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxTauH As System.Windows.Forms.TextBox
    Friend WithEvents LabelME As System.Windows.Forms.Label
    Friend WithEvents Label18 As System.Windows.Forms.Label
    Friend WithEvents TextBoxTauL As System.Windows.Forms.TextBox
    Friend WithEvents LabelNLL As System.Windows.Forms.Label
    Friend WithEvents LabelTauL As System.Windows.Forms.Label
    Friend WithEvents ComboBoxNLL As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxNLL As System.Windows.Forms.TextBox
    Friend WithEvents LabelT As System.Windows.Forms.Label
    Friend WithEvents ComboBoxH As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxT As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxH As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT As System.Windows.Forms.TextBox
    Friend WithEvents LabelH As System.Windows.Forms.Label
    Friend WithEvents ComboBoxP As System.Windows.Forms.ComboBox
    Friend WithEvents LabelDi As System.Windows.Forms.Label
    Friend WithEvents TextBoxP As System.Windows.Forms.TextBox
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents ComboBoxDi As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxDi As System.Windows.Forms.TextBox
    Friend WithEvents ComboTipoSep As System.Windows.Forms.ComboBox
    Friend WithEvents LabelTipoSep As System.Windows.Forms.Label
    Friend WithEvents ButtonGo As System.Windows.Forms.Button
    Friend WithEvents GroupLiq As System.Windows.Forms.GroupBox
    Friend WithEvents PanelHeavyProps As System.Windows.Forms.Panel
    Friend WithEvents ComboBoxMuh As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxMuh As System.Windows.Forms.TextBox
    Friend WithEvents LabelMuh As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRhoh As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxQh As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRhoh As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxQh As System.Windows.Forms.TextBox
    Friend WithEvents LabelRhoh As System.Windows.Forms.Label
    Friend WithEvents LabelQh As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMul As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxMul As System.Windows.Forms.TextBox
    Friend WithEvents LabelMul As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRhol As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxRhol As System.Windows.Forms.TextBox
    Friend WithEvents LabelRhol As System.Windows.Forms.Label
    Friend WithEvents LabelQl As System.Windows.Forms.Label
    Friend WithEvents ComboBoxQl As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxQl As System.Windows.Forms.TextBox
    Friend WithEvents GroupGas As System.Windows.Forms.GroupBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxMug As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxMug As System.Windows.Forms.TextBox
    Friend WithEvents LabelMug As System.Windows.Forms.Label
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents LabelZ As System.Windows.Forms.Label
    Friend WithEvents TextBoxZ As System.Windows.Forms.TextBox
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents ComboBoxQg As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxQg As System.Windows.Forms.TextBox
    Friend WithEvents LabelQg As System.Windows.Forms.Label
    ''' <summary>
    ''' TabControl1 owns the visible tab strip. Its SelectedTab and SelectedIndex say which of the
    ''' page fields is currently in front.
    ''' </summary>
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents ConfigurePrintLabelToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents PrintToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' PrintDocument1 is declared WithEvents so a PrintPage handler can bind to it. Calling Print
    ''' raises PrintPage once per page, and the handler draws through e.Graphics. Setting
    ''' e.HasMorePages to True asks for another page.
    ''' </summary>
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument

    'Condiciones de diseño:
    Public GasFlow As Double
    ''' <summary>
    ''' The design-condition fields are plain public Doubles with no validation. A value read before
    ''' it is assigned is 0.0, and Double arithmetic on it does not throw. For example, 1.0 / 0.0
    ''' gives Infinity and 0.0 / 0.0 gives NaN, and either can then flow silently into later
    ''' results.
    ''' </summary>
    Public AlfaG As Double
    Public Qga As Double
    Public Temperature As Double
    Public Pressure As Double
    Public CompressibilityFactor As Double
    Public LightLiquidFlow As Double
    Public HeavyLiquidFlow As Double


    'Datos de operación calculados:
    Public Rhog As Double
    ''' <summary>
    ''' These calculated values share the same Double rules as the design conditions. Nothing here
    ''' ties them to the inputs, so they keep their last assigned value until overwritten.
    ''' </summary>
    Public Rhol As Double
    Public HeavyLiquidDensity As Double
    Public LightLiquidVolume As Double
    Public HeavyLiquidVolume As Double
    Public GasSpecificGravity As Double
    Public Coefficient As Double
    Public Taul As Double
    Public HeavyResidenceTime As Double
    Public Taucalc As Double
    Public Vterm As Double

    'Datos de los equipos
    Public InletNozzleDiameter As Double
    ''' <summary>
    ''' The equipment fields are public Doubles with no declared unit or range. Whatever code reads
    ''' them must agree on the unit used by whatever code writes them.
    ''' </summary>
    Public Dog As Double
    Public LightOutletDiameter As Double
    Public HeavyOutletDiameter As Double
    Public VesselDiameter As Double
    Public VesselHeight As Double
    Public EffectiveLength As Double
    Public NormalLiquidLevel As Double
    Public INLL As Double

    'Levels
    Public Mul As Double
    ''' <summary>
    ''' The level fields, like the others, start at 0.0. Comparing two unassigned levels, for
    ''' example HighLiquidLevel &gt; LowLiquidLevel, gives False rather than an error.
    ''' </summary>
    Public HeavyViscosity As Double
    Public GasViscosity As Double
    Public VtCoeff As Double
    Public TerminalVelocity As Double
    Public Atrans As Double
    Public HighLiquidLevel As Double
    Public LowLiquidLevel As Double
    Public InterfaceHighLevel As Double
    Public ILLL As Double

    'Variables para etiqueta
    Public Rotulo_Cliente As String
    ''' <summary>
    ''' The label fields are Strings with no initializer, so each is Nothing until set.
    ''' Concatenating with &amp; treats Nothing as empty text, so Nothing &amp; "A" gives "A".
    ''' Calling a method on an unset field, such as Rotulo_Cliente.Length, raises
    ''' NullReferenceException.
    ''' </summary>
    Public Rotulo_Ubicacion As String
    Public Rotulo_Proyecto As String
    ''' <summary>
    ''' Rotulo_Fecha is a String, not a Date. It holds whatever text is assigned, with no parsing or
    ''' format check.
    ''' </summary>
    Public Rotulo_Fecha As String
    Public Rotulo_Autor As String
    Public Rotulo_Tag As String

    'Messages
    Public SR_VariableVacia As Boolean

End Class
