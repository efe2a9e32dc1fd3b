Public Class _Fittings_L
    Public TotalValue As Double

    ''' <summary>
    ''' Closing a modal form keeps this instance alive, so TotalValue and the chosen rows remain for
    ''' the caller and for the next showing. Hide would end ShowDialog under Mono but leave the other
    ''' windows disabled.
    ''' </summary>
    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub
    ''' <summary>
    ''' Closing a modal form does not dispose it, so Load runs once per instance and the list is
    ''' filled only once. Each fixed index must match the order of the Add above it.
    ''' </summary>
    Private Sub _Fittings_L_Load(sender As Object, e As EventArgs) Handles Me.Load
        Me.ListView1.Items.Add(FittingsLStrings.Codo45Std())
        Me.ListView1.Items.Item(0).SubItems.Add(16)
        Me.ListView1.Items.Add(FittingsLStrings.Codo90Std())
        Me.ListView1.Items.Item(1).SubItems.Add(20)
        Me.ListView1.Items.Add(FittingsLStrings.Codo90RadioLargo())
        Me.ListView1.Items.Item(2).SubItems.Add(14)
        Me.ListView1.Items.Add(FittingsLStrings.Codo90Recto())
        Me.ListView1.Items.Item(3).SubItems.Add(1.3)
        Me.ListView1.Items.Add(FittingsLStrings.Codo180())
        Me.ListView1.Items.Item(4).SubItems.Add(28)
        Me.ListView1.Items.Add(FittingsLStrings.TDirecta())
        Me.ListView1.Items.Item(5).SubItems.Add(20)
        Me.ListView1.Items.Add(FittingsLStrings.TComoCodo())
        Me.ListView1.Items.Item(6).SubItems.Add(65)
        Me.ListView1.Items.Add(FittingsLStrings.ValvEsfPR())
        Me.ListView1.Items.Item(7).SubItems.Add(45)
        Me.ListView1.Items.Add(FittingsLStrings.ValvEsclPT())
        Me.ListView1.Items.Item(8).SubItems.Add(13)
        Me.ListView1.Items.Add(FittingsLStrings.ValvEsclPR())
        Me.ListView1.Items.Item(9).SubItems.Add(65)
        Me.ListView1.Items.Add(FittingsLStrings.ValvGloboRecta())
        Me.ListView1.Items.Item(10).SubItems.Add(340)
        Me.ListView1.Items.Add(FittingsLStrings.ValvGloboY())
        Me.ListView1.Items.Item(11).SubItems.Add(160)
        Me.ListView1.Items.Add(FittingsLStrings.ValvGloboAngular())
        Me.ListView1.Items.Item(12).SubItems.Add(145)
        Me.ListView1.Items.Add(FittingsLStrings.ValvMarip())
        Me.ListView1.Items.Item(13).SubItems.Add(20)
        Me.ListView1.Items.Add(FittingsLStrings.ValvTapon())
        Me.ListView1.Items.Item(14).SubItems.Add(45)
        Me.ListView1.Items.Add(FittingsLStrings.RetClap())
        Me.ListView1.Items.Item(15).SubItems.Add(135)
        Me.ListView1.Items.Add(FittingsLStrings.RetBola())
        Me.ListView1.Items.Item(16).SubItems.Add(340)
    End Sub

    ''' <summary>
    ''' Click comes from an item and MultiSelect is off, so Item(0) is the chosen row. The same
    ''' fitting may be added many times, and each copy counts.
    ''' </summary>
    Private Sub ListView1_Click(sender As Object, e As EventArgs) Handles ListView1.Click
        Me.ListView2.Items.Add(Me.ListView1.SelectedItems.Item(0).Text)
        Me.ListView2.Items.Item(Me.ListView2.Items.Count - 1).SubItems.Add(Me.ListView1.SelectedItems.Item(0).SubItems.Item(1).Text)
        Me.TotalValue += CType(Me.ListView1.SelectedItems.Item(0).SubItems.Item(1).Text, Double)
        ' Only the display is rounded; TotalValue keeps full precision.
        Me.TextBoxLeD.Text = Math.Round(Me.TotalValue, 2)
    End Sub

    ''' <summary>
    ''' Subtract before Remove, because the value is read from the row being removed.
    ''' </summary>
    Private Sub ListView2_Click(sender As Object, e As EventArgs) Handles ListView2.Click
        Me.TotalValue -= CType(Me.ListView2.SelectedItems.Item(0).SubItems.Item(1).Text, Double)
        Me.TextBoxLeD.Text = Math.Round(Me.TotalValue, 2)
        Me.ListView2.SelectedItems.Item(0).Remove()
    End Sub

End Class
