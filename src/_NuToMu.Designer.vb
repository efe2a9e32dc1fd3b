<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class _NuToMu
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(_NuToMu))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.RadioButtoncSt = New System.Windows.Forms.RadioButton()
        Me.RadioButtonSSU = New System.Windows.Forms.RadioButton()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TextBoxSSU = New System.Windows.Forms.TextBox()
        Me.TextBoxcSt = New System.Windows.Forms.TextBox()
        Me.TextBoxRho = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.ComboBoxRho = New System.Windows.Forms.ComboBox()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'RadioButtoncSt
        '
        resources.ApplyResources(Me.RadioButtoncSt, "RadioButtoncSt")
        Me.RadioButtoncSt.Checked = True
        Me.RadioButtoncSt.Name = "RadioButtoncSt"
        Me.RadioButtoncSt.TabStop = True
        Me.RadioButtoncSt.UseVisualStyleBackColor = True
        '
        'RadioButtonSSU
        '
        resources.ApplyResources(Me.RadioButtonSSU, "RadioButtonSSU")
        Me.RadioButtonSSU.Name = "RadioButtonSSU"
        Me.RadioButtonSSU.UseVisualStyleBackColor = True
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
        '
        'TextBoxSSU
        '
        resources.ApplyResources(Me.TextBoxSSU, "TextBoxSSU")
        Me.TextBoxSSU.Name = "TextBoxSSU"
        '
        'TextBoxcSt
        '
        resources.ApplyResources(Me.TextBoxcSt, "TextBoxcSt")
        Me.TextBoxcSt.Name = "TextBoxcSt"
        '
        'TextBoxRho
        '
        resources.ApplyResources(Me.TextBoxRho, "TextBoxRho")
        Me.TextBoxRho.Name = "TextBoxRho"
        '
        'Label3
        '
        resources.ApplyResources(Me.Label3, "Label3")
        Me.Label3.Name = "Label3"
        '
        'Label4
        '
        resources.ApplyResources(Me.Label4, "Label4")
        Me.Label4.Name = "Label4"
        '
        'ComboBoxRho
        '
        Me.ComboBoxRho.DropDownStyle = System.Windows.Forms.ComboBoxStyle.DropDownList
        Me.ComboBoxRho.FormattingEnabled = True
        resources.ApplyResources(Me.ComboBoxRho, "ComboBoxRho")
        Me.ComboBoxRho.Name = "ComboBoxRho"
        '
        'Button1
        '
        resources.ApplyResources(Me.Button1, "Button1")
        Me.Button1.Name = "Button1"
        Me.Button1.UseVisualStyleBackColor = True
        '
        '_NuToMu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ControlBox = False
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.ComboBoxRho)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.TextBoxcSt)
        Me.Controls.Add(Me.TextBoxRho)
        Me.Controls.Add(Me.TextBoxSSU)
        Me.Controls.Add(Me.RadioButtonSSU)
        Me.Controls.Add(Me.RadioButtoncSt)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "_NuToMu"
        Me.ShowIcon = False
        Me.ShowInTaskbar = False
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents RadioButtoncSt As System.Windows.Forms.RadioButton
    Friend WithEvents RadioButtonSSU As System.Windows.Forms.RadioButton
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TextBoxSSU As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxcSt As System.Windows.Forms.TextBox
    Friend WithEvents TextBoxRho As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents ComboBoxRho As System.Windows.Forms.ComboBox
    Friend WithEvents Button1 As System.Windows.Forms.Button
End Class
