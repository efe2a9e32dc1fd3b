<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class UnitConverter
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(UnitConverter))
        Me.LabelP = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxP1 = New System.Windows.Forms.TextBox()
        Me.TextBoxP2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxP2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxP1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxT1 = New System.Windows.Forms.TextBox()
        Me.TextBoxT2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxT2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxT1 = New System.Windows.Forms.ComboBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.TextBoxG1 = New System.Windows.Forms.TextBox()
        Me.TextBoxG2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxG1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxG2 = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TextBoxL1 = New System.Windows.Forms.TextBox()
        Me.TextBoxL2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxL1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxL2 = New System.Windows.Forms.ComboBox()
        Me.PictureBoxP = New System.Windows.Forms.PictureBox()
        Me.PictureBoxT = New System.Windows.Forms.PictureBox()
        Me.PictureBoxG = New System.Windows.Forms.PictureBox()
        Me.PictureBoxL = New System.Windows.Forms.PictureBox()
        Me.PictureBoxD = New System.Windows.Forms.PictureBox()
        Me.ComboBoxD2 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxD1 = New System.Windows.Forms.ComboBox()
        Me.TextBoxD2 = New System.Windows.Forms.TextBox()
        Me.TextBoxD1 = New System.Windows.Forms.TextBox()
        Me.LabelD = New System.Windows.Forms.Label()
        Me.LabelRho1 = New System.Windows.Forms.Label()
        Me.TextBoxRho1 = New System.Windows.Forms.TextBox()
        Me.TextBoxRho2 = New System.Windows.Forms.TextBox()
        Me.ComboBoxRho1 = New System.Windows.Forms.ComboBox()
        Me.ComboBoxRho2 = New System.Windows.Forms.ComboBox()
        Me.PictureBoxRho = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxP, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxT, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxG, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxL, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxD, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxRho, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'LabelP
        '
        resources.ApplyResources(Me.LabelP, "LabelP")
        Me.LabelP.Name = "LabelP"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxP1
        '
        resources.ApplyResources(Me.TextBoxP1, "TextBoxP1")
        Me.TextBoxP1.Name = "TextBoxP1"
        '
        'TextBoxP2
        '
        resources.ApplyResources(Me.TextBoxP2, "TextBoxP2")
        Me.TextBoxP2.Name = "TextBoxP2"
        Me.TextBoxP2.ReadOnly = True
        '
        'ComboBoxP2
        '
        Me.ComboBoxP2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP2, "ComboBoxP2")
        Me.ComboBoxP2.Name = "ComboBoxP2"
        '
        'ComboBoxP1
        '
        Me.ComboBoxP1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxP1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxP1, "ComboBoxP1")
        Me.ComboBoxP1.Name = "ComboBoxP1"
        '
        'TextBoxT1
        '
        resources.ApplyResources(Me.TextBoxT1, "TextBoxT1")
        Me.TextBoxT1.Name = "TextBoxT1"
        '
        'TextBoxT2
        '
        resources.ApplyResources(Me.TextBoxT2, "TextBoxT2")
        Me.TextBoxT2.Name = "TextBoxT2"
        Me.TextBoxT2.ReadOnly = True
        '
        'ComboBoxT2
        '
        Me.ComboBoxT2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT2, "ComboBoxT2")
        Me.ComboBoxT2.Name = "ComboBoxT2"
        '
        'ComboBoxT1
        '
        Me.ComboBoxT1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxT1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxT1, "ComboBoxT1")
        Me.ComboBoxT1.Name = "ComboBoxT1"
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'TextBoxG1
        '
        resources.ApplyResources(Me.TextBoxG1, "TextBoxG1")
        Me.TextBoxG1.Name = "TextBoxG1"
        '
        'TextBoxG2
        '
        resources.ApplyResources(Me.TextBoxG2, "TextBoxG2")
        Me.TextBoxG2.Name = "TextBoxG2"
        Me.TextBoxG2.ReadOnly = True
        '
        'ComboBoxG1
        '
        Me.ComboBoxG1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxG1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxG1, "ComboBoxG1")
        Me.ComboBoxG1.Name = "ComboBoxG1"
        '
        'ComboBoxG2
        '
        Me.ComboBoxG2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxG2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxG2, "ComboBoxG2")
        Me.ComboBoxG2.Name = "ComboBoxG2"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'TextBoxL1
        '
        resources.ApplyResources(Me.TextBoxL1, "TextBoxL1")
        Me.TextBoxL1.Name = "TextBoxL1"
        '
        'TextBoxL2
        '
        resources.ApplyResources(Me.TextBoxL2, "TextBoxL2")
        Me.TextBoxL2.Name = "TextBoxL2"
        Me.TextBoxL2.ReadOnly = True
        '
        'ComboBoxL1
        '
        Me.ComboBoxL1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL1, "ComboBoxL1")
        Me.ComboBoxL1.Name = "ComboBoxL1"
        '
        'ComboBoxL2
        '
        Me.ComboBoxL2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxL2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL2, "ComboBoxL2")
        Me.ComboBoxL2.Name = "ComboBoxL2"
        '
        'PictureBoxP
        '
        Me.PictureBoxP.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxP, "PictureBoxP")
        Me.PictureBoxP.Name = "PictureBoxP"
        Me.PictureBoxP.TabStop = False
        '
        'PictureBoxT
        '
        Me.PictureBoxT.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxT, "PictureBoxT")
        Me.PictureBoxT.Name = "PictureBoxT"
        Me.PictureBoxT.TabStop = False
        '
        'PictureBoxG
        '
        Me.PictureBoxG.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxG, "PictureBoxG")
        Me.PictureBoxG.Name = "PictureBoxG"
        Me.PictureBoxG.TabStop = False
        '
        'PictureBoxL
        '
        Me.PictureBoxL.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxL, "PictureBoxL")
        Me.PictureBoxL.Name = "PictureBoxL"
        Me.PictureBoxL.TabStop = False
        '
        'PictureBoxD
        '
        Me.PictureBoxD.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxD, "PictureBoxD")
        Me.PictureBoxD.Name = "PictureBoxD"
        Me.PictureBoxD.TabStop = False
        '
        'ComboBoxD2
        '
        Me.ComboBoxD2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD2, "ComboBoxD2")
        Me.ComboBoxD2.Name = "ComboBoxD2"
        '
        'ComboBoxD1
        '
        Me.ComboBoxD1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxD1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD1, "ComboBoxD1")
        Me.ComboBoxD1.Name = "ComboBoxD1"
        '
        'TextBoxD2
        '
        resources.ApplyResources(Me.TextBoxD2, "TextBoxD2")
        Me.TextBoxD2.Name = "TextBoxD2"
        Me.TextBoxD2.ReadOnly = True
        '
        'TextBoxD1
        '
        resources.ApplyResources(Me.TextBoxD1, "TextBoxD1")
        Me.TextBoxD1.Name = "TextBoxD1"
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Name = "LabelD"
        '
        'LabelRho1
        '
        resources.ApplyResources(Me.LabelRho1, "LabelRho1")
        Me.LabelRho1.Name = "LabelRho1"
        '
        'TextBoxRho1
        '
        resources.ApplyResources(Me.TextBoxRho1, "TextBoxRho1")
        Me.TextBoxRho1.Name = "TextBoxRho1"
        '
        'TextBoxRho2
        '
        resources.ApplyResources(Me.TextBoxRho2, "TextBoxRho2")
        Me.TextBoxRho2.Name = "TextBoxRho2"
        Me.TextBoxRho2.ReadOnly = True
        '
        'ComboBoxRho1
        '
        Me.ComboBoxRho1.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho1.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho1, "ComboBoxRho1")
        Me.ComboBoxRho1.Name = "ComboBoxRho1"
        '
        'ComboBoxRho2
        '
        Me.ComboBoxRho2.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho2.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho2, "ComboBoxRho2")
        Me.ComboBoxRho2.Name = "ComboBoxRho2"
        '
        'PictureBoxRho
        '
        Me.PictureBoxRho.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxRho, "PictureBoxRho")
        Me.PictureBoxRho.Name = "PictureBoxRho"
        Me.PictureBoxRho.TabStop = False
        '
        'UnitConverter
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.PictureBoxRho)
        Me.Controls.Add(Me.PictureBoxD)
        Me.Controls.Add(Me.ComboBoxRho2)
        Me.Controls.Add(Me.ComboBoxD2)
        Me.Controls.Add(Me.ComboBoxRho1)
        Me.Controls.Add(Me.TextBoxRho2)
        Me.Controls.Add(Me.ComboBoxD1)
        Me.Controls.Add(Me.TextBoxRho1)
        Me.Controls.Add(Me.TextBoxD2)
        Me.Controls.Add(Me.LabelRho1)
        Me.Controls.Add(Me.TextBoxD1)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.PictureBoxL)
        Me.Controls.Add(Me.PictureBoxG)
        Me.Controls.Add(Me.PictureBoxT)
        Me.Controls.Add(Me.PictureBoxP)
        Me.Controls.Add(Me.ComboBoxL2)
        Me.Controls.Add(Me.ComboBoxL1)
        Me.Controls.Add(Me.TextBoxL2)
        Me.Controls.Add(Me.TextBoxL1)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.ComboBoxG2)
        Me.Controls.Add(Me.ComboBoxG1)
        Me.Controls.Add(Me.TextBoxG2)
        Me.Controls.Add(Me.TextBoxG1)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.ComboBoxT1)
        Me.Controls.Add(Me.ComboBoxT2)
        Me.Controls.Add(Me.TextBoxT2)
        Me.Controls.Add(Me.TextBoxT1)
        Me.Controls.Add(Me.ComboBoxP1)
        Me.Controls.Add(Me.ComboBoxP2)
        Me.Controls.Add(Me.TextBoxP2)
        Me.Controls.Add(Me.TextBoxP1)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.LabelP)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "UnitConverter"
        Me.ShowIcon = False
        CType(Me.PictureBoxP, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxT, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxG, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxL, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxD, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxRho, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents LabelP As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxP1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxP2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxP2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxP1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxT1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxT2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxT2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxT1 As System.Windows.Forms.ComboBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxG1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxG2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxG1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxG2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TextBoxL1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxL2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxL1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxL2 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxP As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxT As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxG As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxL As System.Windows.Forms.PictureBox
    Friend WithEvents PictureBoxD As System.Windows.Forms.PictureBox
    Friend WithEvents ComboBoxD2 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxD1 As System.Windows.Forms.ComboBox
    Friend WithEvents TextBoxD2 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxD1 As System.Windows.Forms.TextBox
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents LabelRho1 As System.Windows.Forms.Label
    Friend WithEvents TextBoxRho1 As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRho2 As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxRho1 As System.Windows.Forms.ComboBox
    Friend WithEvents ComboBoxRho2 As System.Windows.Forms.ComboBox
    Friend WithEvents PictureBoxRho As System.Windows.Forms.PictureBox
End Class
