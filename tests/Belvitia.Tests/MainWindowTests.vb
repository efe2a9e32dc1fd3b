''' <summary>
''' Builds a fresh main window on the UI thread and checks what loading it fills in: the shared
''' liquid flow and orifice tables, eighteen pressure units, a flow of 3600 and the first tab
''' selected. The window is disposed in Finally even when an assertion fails.
''' </summary>
Public Class MainWindowTests
    <Fact>
    Public Sub LoadFillsTheUnitTablesAndTheDemoGroup()
        Ui.Run(Sub()
                   Dim main As New _Root()
                   Try
                       main.Show()
                       Assert.Equal("m³/h", UnitConversionHelpers.LiquidFlowUnits(0).UnitName)
                       Assert.Equal("T", UnitConversionHelpers.OrificeAreas(13).Letter)
                       Assert.Equal(18, main.ComboBoxP.Items.Count)
                       Assert.Equal("3600", main.TextBoxQ.Text)
                       Assert.Equal(0, main.MetroTabControl1.SelectedIndex)
                   Finally
                       main.Dispose()
                   End Try
               End Sub)
    End Sub
End Class
