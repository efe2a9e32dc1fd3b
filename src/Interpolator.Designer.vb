<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class Interpolator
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(Interpolator))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TextBoxX1 = New System.Windows.Forms.TextBox()
        Me.TextBoxY1 = New System.Windows.Forms.TextBox()
        Me.TextBoxX2 = New System.Windows.Forms.TextBox()
        Me.TextBoxY2 = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TextBoxX = New System.Windows.Forms.TextBox()
        Me.TextBoxY = New System.Windows.Forms.TextBox()
        Me.PictureBoxRight = New System.Windows.Forms.PictureBox()
        Me.PictureBoxIzq = New System.Windows.Forms.PictureBox()
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.PictureBoxIzq, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'Label2
        '
        resources.ApplyResources(Me.Label2, "Label2")
        Me.Label2.Name = "Label2"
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
        'TextBoxX1
        '
        resources.ApplyResources(Me.TextBoxX1, "TextBoxX1")
        Me.TextBoxX1.Name = "TextBoxX1"
        '
        'TextBoxY1
        '
        resources.ApplyResources(Me.TextBoxY1, "TextBoxY1")
        Me.TextBoxY1.Name = "TextBoxY1"
        '
        'TextBoxX2
        '
        resources.ApplyResources(Me.TextBoxX2, "TextBoxX2")
        Me.TextBoxX2.Name = "TextBoxX2"
        '
        'TextBoxY2
        '
        resources.ApplyResources(Me.TextBoxY2, "TextBoxY2")
        Me.TextBoxY2.Name = "TextBoxY2"
        '
        'Label5
        '
        resources.ApplyResources(Me.Label5, "Label5")
        Me.Label5.Name = "Label5"
        '
        'Label6
        '
        resources.ApplyResources(Me.Label6, "Label6")
        Me.Label6.Name = "Label6"
        '
        'Label7
        '
        resources.ApplyResources(Me.Label7, "Label7")
        Me.Label7.Name = "Label7"
        '
        'Label8
        '
        resources.ApplyResources(Me.Label8, "Label8")
        Me.Label8.Name = "Label8"
        '
        'TextBoxX
        '
        resources.ApplyResources(Me.TextBoxX, "TextBoxX")
        Me.TextBoxX.Name = "TextBoxX"
        '
        'TextBoxY
        '
        resources.ApplyResources(Me.TextBoxY, "TextBoxY")
        Me.TextBoxY.Name = "TextBoxY"
        Me.TextBoxY.ReadOnly = True
        '
        'PictureBoxRight
        '
        Me.PictureBoxRight.Cursor = System.Windows.Forms.Cursors.Hand
        resources.ApplyResources(Me.PictureBoxRight, "PictureBoxRight")
        Me.PictureBoxRight.Name = "PictureBoxRight"
        Me.PictureBoxRight.TabStop = False
        '
        'PictureBoxIzq
        '
        resources.ApplyResources(Me.PictureBoxIzq, "PictureBoxIzq")
        Me.PictureBoxIzq.Name = "PictureBoxIzq"
        Me.PictureBoxIzq.TabStop = False
        '
        'Interpolator
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.Controls.Add(Me.Label6)
        Me.Controls.Add(Me.Label5)
        Me.Controls.Add(Me.TextBoxY2)
        Me.Controls.Add(Me.TextBoxX2)
        Me.Controls.Add(Me.TextBoxY)
        Me.Controls.Add(Me.TextBoxY1)
        Me.Controls.Add(Me.TextBoxX)
        Me.Controls.Add(Me.TextBoxX1)
        Me.Controls.Add(Me.Label8)
        Me.Controls.Add(Me.Label4)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label7)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Controls.Add(Me.PictureBoxRight)
        Me.Controls.Add(Me.PictureBoxIzq)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "Interpolator"
        Me.ShowIcon = False
        CType(Me.PictureBoxRight, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.PictureBoxIzq, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents Label4 As Label
    Friend WithEvents TextBoxX1 As TextBox
    Friend WithEvents TextBoxY1 As TextBox
    Friend WithEvents TextBoxX2 As TextBox
    Friend WithEvents TextBoxY2 As TextBox
    Friend WithEvents Label5 As Label
    Friend WithEvents Label6 As Label
    Friend WithEvents Label7 As Label
    Friend WithEvents Label8 As Label
    Friend WithEvents TextBoxX As TextBox
    Friend WithEvents TextBoxY As TextBox
    Friend WithEvents PictureBoxIzq As PictureBox
    Friend WithEvents PictureBoxRight As PictureBox
End Class
