<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class ExpSize_PipingVolume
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(ExpSize_PipingVolume))
        Me.ListView1 = New System.Windows.Forms.ListView()
        Me.ColumnHeader1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.ColumnHeader3 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.LabelD = New System.Windows.Forms.Label()
        Me.TextBoxD = New System.Windows.Forms.TextBox()
        Me.ComboBoxD = New System.Windows.Forms.ComboBox()
        Me.LabelL = New System.Windows.Forms.Label()
        Me.TextBoxL = New System.Windows.Forms.TextBox()
        Me.ComboBoxL = New System.Windows.Forms.ComboBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.ButtonAdd = New System.Windows.Forms.Button()
        Me.ButtonOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'ListView1
        '
        Me.ListView1.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.ColumnHeader1, Me.ColumnHeader2, Me.ColumnHeader3})
        Me.ListView1.FullRowSelect = True
        resources.ApplyResources(Me.ListView1, "ListView1")
        Me.ListView1.MultiSelect = False
        Me.ListView1.Name = "ListView1"
        Me.ListView1.UseCompatibleStateImageBehavior = False
        Me.ListView1.View = System.Windows.Forms.View.Details
        '
        'ColumnHeader1
        '
        resources.ApplyResources(Me.ColumnHeader1, "ColumnHeader1")
        '
        'ColumnHeader2
        '
        resources.ApplyResources(Me.ColumnHeader2, "ColumnHeader2")
        '
        'ColumnHeader3
        '
        resources.ApplyResources(Me.ColumnHeader3, "ColumnHeader3")
        '
        'LabelD
        '
        resources.ApplyResources(Me.LabelD, "LabelD")
        Me.LabelD.Cursor = System.Windows.Forms.Cursors.Hand
        Me.LabelD.Name = "LabelD"
        '
        'TextBoxD
        '
        resources.ApplyResources(Me.TextBoxD, "TextBoxD")
        Me.TextBoxD.Name = "TextBoxD"
        '
        'ComboBoxD
        '
        Me.ComboBoxD.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxD, "ComboBoxD")
        Me.ComboBoxD.Name = "ComboBoxD"
        '
        'LabelL
        '
        resources.ApplyResources(Me.LabelL, "LabelL")
        Me.LabelL.Name = "LabelL"
        '
        'TextBoxL
        '
        resources.ApplyResources(Me.TextBoxL, "TextBoxL")
        Me.TextBoxL.Name = "TextBoxL"
        '
        'ComboBoxL
        '
        Me.ComboBoxL.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxL, "ComboBoxL")
        Me.ComboBoxL.Name = "ComboBoxL"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'ButtonAdd
        '
        resources.ApplyResources(Me.ButtonAdd, "ButtonAdd")
        Me.ButtonAdd.Name = "ButtonAdd"
        Me.ButtonAdd.UseVisualStyleBackColor = True
        '
        'ButtonOK
        '
        resources.ApplyResources(Me.ButtonOK, "ButtonOK")
        Me.ButtonOK.Name = "ButtonOK"
        Me.ButtonOK.UseVisualStyleBackColor = True
        '
        'ExpSize_PipingVolume
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.ButtonOK)
        Me.Controls.Add(Me.ButtonAdd)
        Me.Controls.Add(Me.ComboBoxL)
        Me.Controls.Add(Me.TextBoxL)
        Me.Controls.Add(Me.ComboBoxD)
        Me.Controls.Add(Me.LabelL)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxD)
        Me.Controls.Add(Me.LabelD)
        Me.Controls.Add(Me.ListView1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "ExpSize_PipingVolume"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents ListView1 As System.Windows.Forms.ListView
    Friend WithEvents ColumnHeader1 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader2 As System.Windows.Forms.ColumnHeader
    Friend WithEvents ColumnHeader3 As System.Windows.Forms.ColumnHeader
    Friend WithEvents LabelD As System.Windows.Forms.Label
    Friend WithEvents TextBoxD As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxD As System.Windows.Forms.ComboBox
    Friend WithEvents LabelL As System.Windows.Forms.Label
    Friend WithEvents TextBoxL As System.Windows.Forms.TextBox
    Friend WithEvents ComboBoxL As System.Windows.Forms.ComboBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents ButtonAdd As System.Windows.Forms.Button
    Friend WithEvents ButtonOK As System.Windows.Forms.Button
End Class
