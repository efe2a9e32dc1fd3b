<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class LiqPSV
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(LiqPSV))
        Me.ToolStrip1 = New System.Windows.Forms.ToolStrip()
        Me.ToolStripButtonNew = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonLoad = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonSave = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripSeparator1 = New System.Windows.Forms.ToolStripSeparator()
        Me.ToolStripButtonTitle = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonPrint = New System.Windows.Forms.ToolStripButton()
        Me.ToolStripButtonXLS = New System.Windows.Forms.ToolStripButton()
        Me.TabControl1 = New System.Windows.Forms.TabControl()
        Me.TabPage1 = New System.Windows.Forms.TabPage()
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LabelTipo = New System.Windows.Forms.Label()
        Me.ComboBoxTipo = New System.Windows.Forms.ComboBox()
        Me.CheckBoxRD = New System.Windows.Forms.CheckBox()
        Me.LabelQ = New System.Windows.Forms.Label()
        Me.TextBoxQ = New System.Windows.Forms.TextBox()
        Me.ComboBoxQ = New System.Windows.Forms.ComboBox()
        Me.LabelSG = New System.Windows.Forms.Label()
        Me.TextBoxSG = New System.Windows.Forms.TextBox()
        Me.LabelMu = New System.Windows.Forms.Label()
        Me.TextBoxMu = New System.Windows.Forms.TextBox()
        Me.ComboBoxMu = New System.Windows.Forms.ComboBox()
        Me.LabelP1 = New System.Windows.Forms.Label()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.LabelOP = New System.Windows.Forms.Label()
        Me.RadioButton10 = New System.Windows.Forms.RadioButton()
        Me.RadioButton16 = New System.Windows.Forms.RadioButton()
        Me.RadioButton21 = New System.Windows.Forms.RadioButton()
        Me.LabelP2 = New System.Windows.Forms.Label()
        Me.TextBoxP2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP2 = New System.Windows.Forms.ComboBox()
        Me.GroupBox2 = New System.Windows.Forms.GroupBox()
        Me.ButtonCalc = New System.Windows.Forms.Button()
        Me.LabelAreq = New System.Windows.Forms.Label()
        Me.TextBoxAreq = New System.Windows.Forms.TextBox()
        Me.ComboBoxAreq = New System.Windows.Forms.ComboBox()
        Me.LabelAorif = New System.Windows.Forms.Label()
        Me.TextBoxAorif = New System.Windows.Forms.TextBox()
        Me.ComboBoxAorif = New System.Windows.Forms.ComboBox()
        Me.LabelOrif = New System.Windows.Forms.Label()
        Me.TextBoxOrif = New System.Windows.Forms.TextBox()
        Me.TabPage2 = New System.Windows.Forms.TabPage()
        Me.ListViewMsgs = New System.Windows.Forms.ListView()
        Me.ImageList1 = New System.Windows.Forms.ImageList(Me.components)
        Me.OpenFileDialog1 = New System.Windows.Forms.OpenFileDialog()
        Me.SaveFileDialog1 = New System.Windows.Forms.SaveFileDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.ToolStrip1.SuspendLayout()
        Me.TabControl1.SuspendLayout()
        Me.TabPage1.SuspendLayout()
        Me.GroupBox1.SuspendLayout()
        Me.GroupBox2.SuspendLayout()
        Me.TabPage2.SuspendLayout()
        Me.SuspendLayout()
        Me.ToolStrip1.GripStyle = System.Windows.Forms.ToolStripGripStyle.Hidden
        Me.ToolStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.ToolStripButtonNew, Me.ToolStripButtonLoad, Me.ToolStripButtonSave, Me.ToolStripSeparator1, Me.ToolStripButtonTitle, Me.ToolStripButtonPrint, Me.ToolStripButtonXLS})
        Me.ToolStrip1.LayoutStyle = System.Windows.Forms.ToolStripLayoutStyle.HorizontalStackWithOverflow
        resources.ApplyResources(Me.ToolStrip1, "ToolStrip1")
        Me.ToolStrip1.Name = "ToolStrip1"
        Me.ToolStripButtonNew.Image = My.Resources.Resources.File_New
        resources.ApplyResources(Me.ToolStripButtonNew, "ToolStripButtonNew")
        Me.ToolStripButtonNew.Name = "ToolStripButtonNew"
        Me.ToolStripButtonLoad.Image = My.Resources.Resources.File_Load
        resources.ApplyResources(Me.ToolStripButtonLoad, "ToolStripButtonLoad")
        Me.ToolStripButtonLoad.Name = "ToolStripButtonLoad"
        Me.ToolStripButtonSave.Image = My.Resources.Resources.File_Save
        resources.ApplyResources(Me.ToolStripButtonSave, "ToolStripButtonSave")
        Me.ToolStripButtonSave.Name = "ToolStripButtonSave"
        resources.ApplyResources(Me.ToolStripSeparator1, "ToolStripSeparator1")
        Me.ToolStripSeparator1.Name = "ToolStripSeparator1"
        resources.ApplyResources(Me.ToolStripButtonTitle, "ToolStripButtonTitle")
        Me.ToolStripButtonTitle.Name = "ToolStripButtonTitle"
        Me.ToolStripButtonPrint.Image = My.Resources.Resources.File_Print
        resources.ApplyResources(Me.ToolStripButtonPrint, "ToolStripButtonPrint")
        Me.ToolStripButtonPrint.Name = "ToolStripButtonPrint"
        resources.ApplyResources(Me.ToolStripButtonXLS, "ToolStripButtonXLS")
        Me.ToolStripButtonXLS.Name = "ToolStripButtonXLS"
        Me.TabControl1.Controls.Add(Me.TabPage1)
        Me.TabControl1.Controls.Add(Me.TabPage2)
        resources.ApplyResources(Me.TabControl1, "TabControl1")
        Me.TabControl1.Name = "TabControl1"
        Me.TabControl1.SelectedIndex = 0
        Me.TabPage1.Controls.Add(Me.GroupBox1)
        Me.TabPage1.Controls.Add(Me.GroupBox2)
        resources.ApplyResources(Me.TabPage1, "TabPage1")
        Me.TabPage1.Name = "TabPage1"
        Me.TabPage1.UseVisualStyleBackColor = True
        Me.GroupBox1.Controls.Add(Me.LabelTipo)
        Me.GroupBox1.Controls.Add(Me.ComboBoxTipo)
        Me.GroupBox1.Controls.Add(Me.CheckBoxRD)
        Me.GroupBox1.Controls.Add(Me.LabelQ)
        Me.GroupBox1.Controls.Add(Me.TextBoxQ)
        Me.GroupBox1.Controls.Add(Me.ComboBoxQ)
        Me.GroupBox1.Controls.Add(Me.LabelSG)
        Me.GroupBox1.Controls.Add(Me.TextBoxSG)
        Me.GroupBox1.Controls.Add(Me.LabelMu)
        Me.GroupBox1.Controls.Add(Me.TextBoxMu)
        Me.GroupBox1.Controls.Add(Me.ComboBoxMu)
        Me.GroupBox1.Controls.Add(Me.LabelP1)
        Me.GroupBox1.Controls.Add(Me.TextBoxP1)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP1)
        Me.GroupBox1.Controls.Add(Me.LabelOP)
        Me.GroupBox1.Controls.Add(Me.RadioButton10)
        Me.GroupBox1.Controls.Add(Me.RadioButton16)
        Me.GroupBox1.Controls.Add(Me.RadioButton21)
        Me.GroupBox1.Controls.Add(Me.LabelP2)
        Me.GroupBox1.Controls.Add(Me.TextBoxP2)
        Me.GroupBox1.Controls.Add(Me.ComboBoxP2)
        resources.ApplyResources(Me.GroupBox1, "GroupBox1")
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.TabStop = False
        resources.ApplyResources(Me.LabelTipo, "LabelTipo")
        Me.LabelTipo.Name = "LabelTipo"
        Me.ComboBoxTipo.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxTipo.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxTipo, "ComboBoxTipo")
        Me.ComboBoxTipo.Name = "ComboBoxTipo"
        resources.ApplyResources(Me.CheckBoxRD, "CheckBoxRD")
        Me.CheckBoxRD.Name = "CheckBoxRD"
        Me.CheckBoxRD.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelQ, "LabelQ")
        Me.LabelQ.Name = "LabelQ"
        resources.ApplyResources(Me.TextBoxQ, "TextBoxQ")
        Me.TextBoxQ.Name = "TextBoxQ"
        Me.ComboBoxQ.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxQ.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxQ, "ComboBoxQ")
        Me.ComboBoxQ.Name = "ComboBoxQ"
        resources.ApplyResources(Me.LabelSG, "LabelSG")
        Me.LabelSG.Name = "LabelSG"
        resources.ApplyResources(Me.TextBoxSG, "TextBoxSG")
        Me.TextBoxSG.Name = "TextBoxSG"
        resources.ApplyResources(Me.LabelMu, "LabelMu")
        Me.LabelMu.Name = "LabelMu"
        resources.ApplyResources(Me.TextBoxMu, "TextBoxMu")
        Me.TextBoxMu.Name = "TextBoxMu"
        Me.ComboBoxMu.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxMu.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxMu, "ComboBoxMu")
        Me.ComboBoxMu.Name = "ComboBoxMu"
        resources.ApplyResources(Me.LabelP1, "LabelP1")
        Me.LabelP1.Name = "LabelP1"
        resources.ApplyResources(Me.TextBoxP1, "TextBoxP1")
        Me.TextBoxP1.Name = "TextBoxP1"
        Me.ComboBoxP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP1, "ComboBoxP1")
        Me.ComboBoxP1.Name = "ComboBoxP1"
        resources.ApplyResources(Me.LabelOP, "LabelOP")
        Me.LabelOP.Name = "LabelOP"
        resources.ApplyResources(Me.RadioButton10, "RadioButton10")
        Me.RadioButton10.Checked = True
        Me.RadioButton10.Name = "RadioButton10"
        Me.RadioButton10.TabStop = True
        Me.RadioButton10.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RadioButton16, "RadioButton16")
        Me.RadioButton16.Name = "RadioButton16"
        Me.RadioButton16.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.RadioButton21, "RadioButton21")
        Me.RadioButton21.Name = "RadioButton21"
        Me.RadioButton21.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelP2, "LabelP2")
        Me.LabelP2.Name = "LabelP2"
        resources.ApplyResources(Me.TextBoxP2, "TextBoxP2")
        Me.TextBoxP2.Name = "TextBoxP2"
        Me.ComboBoxP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP2, "ComboBoxP2")
        Me.ComboBoxP2.Name = "ComboBoxP2"
        Me.GroupBox2.Controls.Add(Me.ButtonCalc)
        Me.GroupBox2.Controls.Add(Me.LabelAreq)
        Me.GroupBox2.Controls.Add(Me.TextBoxAreq)
        Me.GroupBox2.Controls.Add(Me.ComboBoxAreq)
        Me.GroupBox2.Controls.Add(Me.LabelAorif)
        Me.GroupBox2.Controls.Add(Me.TextBoxAorif)
        Me.GroupBox2.Controls.Add(Me.ComboBoxAorif)
        Me.GroupBox2.Controls.Add(Me.LabelOrif)
        Me.GroupBox2.Controls.Add(Me.TextBoxOrif)
        resources.ApplyResources(Me.GroupBox2, "GroupBox2")
        Me.GroupBox2.Name = "GroupBox2"
        Me.GroupBox2.TabStop = False
        resources.ApplyResources(Me.ButtonCalc, "ButtonCalc")
        Me.ButtonCalc.Name = "ButtonCalc"
        Me.ButtonCalc.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.LabelAreq, "LabelAreq")
        Me.LabelAreq.Name = "LabelAreq"
        resources.ApplyResources(Me.TextBoxAreq, "TextBoxAreq")
        Me.TextBoxAreq.Name = "TextBoxAreq"
        Me.TextBoxAreq.ReadOnly = True
        Me.ComboBoxAreq.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAreq.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxAreq, "ComboBoxAreq")
        Me.ComboBoxAreq.Name = "ComboBoxAreq"
        resources.ApplyResources(Me.LabelAorif, "LabelAorif")
        Me.LabelAorif.Name = "LabelAorif"
        resources.ApplyResources(Me.TextBoxAorif, "TextBoxAorif")
        Me.TextBoxAorif.Name = "TextBoxAorif"
        Me.TextBoxAorif.ReadOnly = True
        Me.ComboBoxAorif.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxAorif.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxAorif, "ComboBoxAorif")
        Me.ComboBoxAorif.Name = "ComboBoxAorif"
        resources.ApplyResources(Me.LabelOrif, "LabelOrif")
        Me.LabelOrif.Name = "LabelOrif"
        resources.ApplyResources(Me.TextBoxOrif, "TextBoxOrif")
        Me.TextBoxOrif.Name = "TextBoxOrif"
        Me.TextBoxOrif.ReadOnly = True
        Me.TabPage2.Controls.Add(Me.ListViewMsgs)
        resources.ApplyResources(Me.TabPage2, "TabPage2")
        Me.TabPage2.Name = "TabPage2"
        Me.TabPage2.UseVisualStyleBackColor = True
        resources.ApplyResources(Me.ListViewMsgs, "ListViewMsgs")
        Me.ListViewMsgs.MultiSelect = False
        Me.ListViewMsgs.Name = "ListViewMsgs"
        Me.ListViewMsgs.SmallImageList = Me.ImageList1
        Me.ListViewMsgs.UseCompatibleStateImageBehavior = False
        Me.ListViewMsgs.View = System.Windows.Forms.View.List
        Me.ImageList1.ImageStream = CType(resources.GetObject("ImageList1.ImageStream"), System.Windows.Forms.ImageListStreamer)
        Me.ImageList1.TransparentColor = System.Drawing.Color.Transparent
        Me.ImageList1.Images.SetKeyName(0, "information.png")
        Me.ImageList1.Images.SetKeyName(1, "error.png")
        Me.ImageList1.Images.SetKeyName(2, "exclamation.png")
        Me.OpenFileDialog1.DefaultExt = "psl"
        resources.ApplyResources(Me.OpenFileDialog1, "OpenFileDialog1")
        Me.SaveFileDialog1.DefaultExt = "psl"
        resources.ApplyResources(Me.SaveFileDialog1, "SaveFileDialog1")
        Me.PrintDocument1.DocumentName = "Belvitia - LiqPSV"
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.TabControl1)
        Me.Controls.Add(Me.ToolStrip1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "LiqPSV"
        Me.ShowIcon = False
        Me.ToolStrip1.ResumeLayout(False)
        Me.ToolStrip1.PerformLayout()
        Me.TabControl1.ResumeLayout(False)
        Me.TabPage1.ResumeLayout(False)
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.GroupBox2.ResumeLayout(False)
        Me.GroupBox2.PerformLayout()
        Me.TabPage2.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ToolStrip1 As System.Windows.Forms.ToolStrip
    Friend WithEvents ToolStripButtonNew As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonLoad As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonSave As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripSeparator1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripButtonTitle As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonPrint As System.Windows.Forms.ToolStripButton
    Friend WithEvents ToolStripButtonXLS As System.Windows.Forms.ToolStripButton
    Friend WithEvents TabControl1 As System.Windows.Forms.TabControl
    Friend WithEvents TabPage1 As System.Windows.Forms.TabPage
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LabelTipo As System.Windows.Forms.Label
    Friend WithEvents ComboBoxTipo As System.Windows.Forms.ComboBox
    Friend WithEvents CheckBoxRD As System.Windows.Forms.CheckBox
    Friend WithEvents LabelQ As System.Windows.Forms.Label
    Friend WithEvents TextBoxQ As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxQ As System.Windows.Forms.ComboBox
    Friend WithEvents LabelSG As System.Windows.Forms.Label
    Friend WithEvents TextBoxSG As System.Windows.Forms.TextBox
    Friend WithEvents LabelMu As System.Windows.Forms.Label
    Friend WithEvents TextBoxMu As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxMu As System.Windows.Forms.ComboBox
    Friend WithEvents LabelP1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxP1 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP1 As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOP As System.Windows.Forms.Label
    Friend WithEvents RadioButton10 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton16 As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButton21 As System.Windows.Forms.RadioButton
    Friend WithEvents LabelP2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxP2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP2 As System.Windows.Forms.ComboBox
    Friend WithEvents GroupBox2 As System.Windows.Forms.GroupBox
    Friend WithEvents ButtonCalc As System.Windows.Forms.Button
    Friend WithEvents LabelAreq As System.Windows.Forms.Label
    Friend WithEvents TextBoxAreq As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxAreq As System.Windows.Forms.ComboBox
    Friend WithEvents LabelAorif As System.Windows.Forms.Label
    Friend WithEvents TextBoxAorif As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxAorif As System.Windows.Forms.ComboBox
    Friend WithEvents LabelOrif As System.Windows.Forms.Label
    Friend WithEvents TextBoxOrif As System.Windows.Forms.TextBox
    Friend WithEvents TabPage2 As System.Windows.Forms.TabPage
    Friend WithEvents ListViewMsgs As System.Windows.Forms.ListView
    Friend WithEvents ImageList1 As System.Windows.Forms.ImageList
    Friend WithEvents OpenFileDialog1 As System.Windows.Forms.OpenFileDialog
    Friend WithEvents SaveFileDialog1 As System.Windows.Forms.SaveFileDialog
    Friend WithEvents PrintDocument1 As System.Drawing.Printing.PrintDocument
End Class
