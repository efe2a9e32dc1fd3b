Option Explicit On
Imports System.Drawing.Printing
Imports System.IO
Imports System.Net

''' <summary>
''' Main module containing data for mathematical conversions between different units.
''' Contains also procedures for all conversions, setting combo boxes. 
''' Most procedures have engineering units validations.
''' </summary>
Friend Module UnitConversionHelpers

#Region "Procedures"

    ''' <summary>
    ''' Procedure for filling a unit ComboBox and selecting the stored preference.
    ''' </summary>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="units">Units to add</param>
    ''' <param name="settingName">Defines the name of the stored preference</param>
    Public Sub PopulateUnitCombo(ByRef unitCombo As ComboBox, ByRef units As UnitOption(), ByRef settingName As String)

        Dim i As Object

        'Add items
        For i = LBound(units) To UBound(units)
            ' Items are inserted in array order, so the combo index equals the index into units
            ' that the conversion methods use.
            unitCombo.Items.Insert(i, units(i).UnitName)
        Next

        'Select index
        If GetSetting("Belvitia", "Unidades", settingName, "") = "" Then
            unitCombo.SelectedIndex = 0
        Else
            unitCombo.SelectedItem = GetSetting("Belvitia", "Unidades", settingName, "")
        End If
    End Sub

    ''' <summary>
    ''' Procedure for doing an unit conversion from a readonly textBox to a combobox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="source">Defines the Control</param>
    ''' <param name="units">Units to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub SyncFactorField(valueBox As TextBox, unitCombo As ComboBox, source As Control, ByVal units() As UnitOption, ByRef siValue As Double)

        If TypeOf (source) Is TextBox Then

            If Not IsNumeric(valueBox.Text) Then
                ' Empty or non-numeric text resets siValue to 0 and ends the method, even for a
                ' read-only box.
                siValue = 0
                Exit Sub
            ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
                ' Only an editable box changed by the user feeds siValue. Read-only result boxes,
                ' and text written by code while IsUpdating is set, leave siValue at full
                ' precision.
                siValue = CType(valueBox.Text, Double) * units(unitCombo.SelectedIndex).Factor
            End If

        ElseIf TypeOf (source) Is ComboBox Then

            ' A unit change shows the stored SI value again in the new unit; the typed number is
            ' not converted a second time. An empty box stays empty.
            If valueBox.Text <> "" Then
                ' Writing Text raises TextChanged. While this flag is set the read branch ignores
                ' that change, so the rounded display value never replaces the unrounded siValue.
                ' The flag must be raised before the assignment and cleared after it.
                IsUpdating = True
                ' Rounding to two decimals applies to the display only. A value of 0.004 in the
                ' display unit shows as 0 while siValue keeps it.
                valueBox.Text = CStr(Math.Round(siValue / units(unitCombo.SelectedIndex).Factor, 2))
                IsUpdating = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific density conversion made from a readonly textBox to a combobox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="source">Defines the Control</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub SyncDensityField(valueBox As TextBox, unitCombo As ComboBox, source As Control, ByRef siValue As Double)

        If TypeOf (source) Is TextBox Then

            If Not IsNumeric(valueBox.Text) Then
                siValue = 0
                Exit Sub
            ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
                ' Case numbers follow the item order in PopulateDensityUnits: kg/m³, lb/ft³, °API.
                ' Any other index, including -1 when nothing is selected, leaves siValue
                ' unchanged.
                Select Case unitCombo.SelectedIndex
                    Case 0
                        siValue = CType(valueBox.Text, Double)
                        Exit Select
                    Case 1
                        ' 16.018463374 is the number of kg/m³ in one lb/ft³.
                        siValue = CType(valueBox.Text, Double) * 16.018463374
                        Exit Select
                    Case 2
                        ' API gravity to density: specific gravity is 141.5 / (131.5 + °API),
                        ' times 1000 kg/m³. For 10 °API this gives 141.5 / 141.5 * 1000 = 1000
                        ' kg/m³. An entry of -131.5 divides by zero and yields infinity.
                        siValue = (141.5 / (131.5 + (CType(valueBox.Text, Double)))) * 1000.0
                        Exit Select
                End Select
            End If

        ElseIf TypeOf (source) Is ComboBox Then

            If valueBox.Text <> "" Then
                Dim displayValue As Double

                Select Case unitCombo.SelectedIndex
                    Case 0
                        displayValue = siValue
                        Exit Select
                    Case 1
                        displayValue = siValue / 16.018463374
                        Exit Select
                    Case 2
                        ' This reverses the °API input: 141500 / 1000 - 131.5 = 10 °API. A siValue
                        ' of 0 gives infinity.
                        displayValue = (141500.0 / siValue) - 131.5
                        Exit Select
                End Select

                IsUpdating = True
                valueBox.Text = CStr(Math.Round(displayValue, 2))
                IsUpdating = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific pressure conversion made from a readonly textBox to a combobox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="source">Defines the Control</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub SyncPressureField(valueBox As TextBox, unitCombo As ComboBox, source As Control, ByRef siValue As Double)

        If TypeOf (source) Is TextBox Then

            If Not IsNumeric(valueBox.Text) Then
                siValue = 0
                Exit Sub
            ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
                ' The "(g)" suffix of the item text, not its position, decides between gauge and
                ' absolute.
                If Right(unitCombo.SelectedItem, 3) = "(g)" Then
                    ' Gauge readings are taken relative to 101325 Pa, so a gauge entry of 0 stores
                    ' 101325 in siValue. The Factor is expected to turn the display unit into Pa.
                    siValue = CType(valueBox.Text, Double) * PressureUnits(unitCombo.SelectedIndex).Factor + 101325
                Else
                    ' Absolute items follow the gauge items, so half the item count is subtracted.
                    ' With 18 items, index 10 maps to PressureUnits(1). An extra item in this
                    ' combo shifts the halves, so the wrong factor is picked or the index falls
                    ' outside the array.
                    siValue = CType(valueBox.Text, Double) * PressureUnits(CInt((unitCombo.SelectedIndex - (unitCombo.Items.Count / 2)))).Factor
                End If
            End If

        ElseIf TypeOf (source) Is ComboBox Then

            If valueBox.Text <> "" Then
                IsUpdating = True
                If Right(unitCombo.SelectedItem, 3) = "(g)" Then
                    ' This reverses the gauge input. The 101325 Pa is removed before dividing, so
                    ' a siValue of 101325 shows as 0 in every gauge unit.
                    valueBox.Text = CStr(Math.Round((siValue - 101325) / PressureUnits(unitCombo.SelectedIndex).Factor, 2))
                Else
                    valueBox.Text = CStr(Math.Round(siValue / PressureUnits(CInt((unitCombo.SelectedIndex - (unitCombo.Items.Count / 2)))).Factor, 2))
                End If
                IsUpdating = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific temperature conversion.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="source">Defines the Control</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub SyncTemperatureField(valueBox As TextBox, unitCombo As ComboBox, source As Control, ByRef siValue As Double)

        If TypeOf (source) Is TextBox Then

            If Not IsNumeric(valueBox.Text) Then
                siValue = 0
                Exit Sub
            ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
                ' Case numbers follow PopulateTemperatureUnits: °C, °F, K, °R. siValue is in
                ' kelvin, so 212 °F gives 0.5556 * 180 + 273.15 = 373.15 K.
                Select Case unitCombo.SelectedIndex
                    Case 0
                        siValue = (CType(valueBox.Text, Double)) + 273.15
                        Exit Select
                    Case 1
                        siValue = (0.5555555555555556 * ((CType(valueBox.Text, Double)) - 32.0)) + 273.15
                        Exit Select
                    Case 2
                        siValue = CType(valueBox.Text, Double)
                        Exit Select
                    Case 3
                        ' Rankine to kelvin: 671.67 °R * 5 / 9 = 373.15 K.
                        siValue = (CType(valueBox.Text, Double) * 5.0) / 9.0
                        Exit Select
                End Select
            End If

        ElseIf TypeOf (source) Is ComboBox Then

            If valueBox.Text <> "" Then
                Dim displayValue As Double

                Select Case unitCombo.SelectedIndex
                    Case 0
                        displayValue = siValue - 273.15
                        Exit Select
                    Case 1
                        displayValue = (((siValue - 273.15) * 9.0) / 5.0) + 32.0
                        Exit Select
                    Case 2
                        displayValue = siValue
                        Exit Select
                    Case 3
                        displayValue = (siValue * 9.0) / 5.0
                        Exit Select
                End Select

                IsUpdating = True
                ' Temperatures are shown with one decimal; the other quantities use two.
                valueBox.Text = CStr(Math.Round(displayValue, 1))
                IsUpdating = False
            End If

        End If

    End Sub

    ''' <summary>
    ''' Procedure for setting the units in the Density ComboBoxes.
    ''' </summary>
    ''' <param name="unitCombo">Defines the ComboBox</param>
    Public Sub PopulateDensityUnits(unitCombo As ComboBox)

        'Add items
        unitCombo.Items.Insert(0, "kg/m³")
        unitCombo.Items.Insert(1, "lb/ft³")
        ' °API must stay at index 2, because the density conversions choose their formula by
        ' index.
        unitCombo.Items.Insert(2, "°API")

        'Select index
        unitCombo.SelectedItem = GetSetting("Belvitia", "Unidades", "Densidad", "kg/m³")
    End Sub

    ''' <summary>
    ''' Procedure for setting the units in the Temperatures ComboBoxes.
    ''' </summary>
    ''' <param name="unitCombo">Defines the ComboBox</param>
    Public Sub PopulateTemperatureUnits(unitCombo As ComboBox)

        'Add items
        unitCombo.Items.Insert(0, "°C")
        unitCombo.Items.Insert(1, "°F")
        unitCombo.Items.Insert(2, "K")
        ' This order fixes the case numbers in every temperature conversion.
        unitCombo.Items.Insert(3, "°R")

        'Select index
        unitCombo.SelectedItem = GetSetting("Belvitia", "Unidades", "Temperatura", "°C")
    End Sub

    ''' <summary>
    ''' Procedure for setting the units in the Pressure ComboBoxes.
    ''' </summary>
    ''' <param name="unitCombo">Defines the ComboBox</param>
    Public Sub PopulatePressureUnits(unitCombo As ComboBox)

        Dim i As Object

        'Add items (ABSOLUTE)
        For i = LBound(PressureUnits) To UBound(PressureUnits)
            ' Each absolute item is inserted at index i, so the gauge loop below pushes them down.
            ' After both loops the gauge items sit at 0 to 8 and the absolute items at 9 to 17.
            unitCombo.Items.Insert(i, PressureUnits(i).UnitName & "(a)")
        Next

        'Add items (GAUGE)
        For i = LBound(PressureUnits) To UBound(PressureUnits)
            ' Inserting at i again puts the gauge items ahead of the absolute ones. The pressure
            ' conversions depend on this order. A "(g)" item's combo index is used directly as the
            ' PressureUnits index. An "(a)" item's index is first reduced by half the item count.
            unitCombo.Items.Insert(i, PressureUnits(i).UnitName & "(g)")
        Next

        'Select index
        If GetSetting("Belvitia", "Unidades", "Presion", "") = "" Then
            unitCombo.SelectedIndex = 0
        Else
            unitCombo.SelectedItem = GetSetting("Belvitia", "Unidades", "Presion", "")
        End If
    End Sub

    ''' <summary>
    ''' Procedure for doing a pressure conversion from a readonly textBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadPressureInput(valueBox As TextBox, unitCombo As ComboBox, ByRef siValue As Double)

        ' Same rules as the TextBox branch of SyncPressureField, including the gauge offset and
        ' the index shift for absolute items.
        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
            If Right(unitCombo.SelectedItem, 3) = "(g)" Then
                siValue = CType(valueBox.Text, Double) * PressureUnits(unitCombo.SelectedIndex).Factor + 101325
            Else
                siValue = CType(valueBox.Text, Double) * PressureUnits(CInt((unitCombo.SelectedIndex - (unitCombo.Items.Count / 2)))).Factor
            End If
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a general pressure conversion.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub WritePressureOutput(valueBox As TextBox, unitCombo As ComboBox, siValue As Double)

        ' Same as the ComboBox branch of SyncPressureField. The flag keeps the rewritten text from
        ' being read back into siValue.
        If valueBox.Text <> "" Then
            IsUpdating = True
            If Right(unitCombo.SelectedItem, 3) = "(g)" Then
                valueBox.Text = CStr(Math.Round((siValue - 101325) / PressureUnits(unitCombo.SelectedIndex).Factor, 2))
            Else
                valueBox.Text = CStr(Math.Round(siValue / PressureUnits(CInt((unitCombo.SelectedIndex - (unitCombo.Items.Count / 2)))).Factor, 2))
            End If
            IsUpdating = False
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific temperature conversion from Readonly Textbox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadTemperatureInput(valueBox As TextBox, unitCombo As ComboBox, ByRef siValue As Double)

        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
            Select Case unitCombo.SelectedIndex
                Case 0
                    siValue = (CType(valueBox.Text, Double)) + 273.15
                    Exit Select
                Case 1
                    siValue = (0.5555555555555556 * ((CType(valueBox.Text, Double)) - 32.0)) + 273.15
                    Exit Select
                Case 2
                    siValue = CType(valueBox.Text, Double)
                    Exit Select
                Case 3
                    siValue = (CType(valueBox.Text, Double) * 5.0) / 9.0
                    Exit Select
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a general temperature conversion.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub WriteTemperatureOutput(valueBox As TextBox, unitCombo As ComboBox, siValue As Double)

        If valueBox.Text <> "" Then
            Dim displayValue As Double

            Select Case unitCombo.SelectedIndex
                Case 0
                    displayValue = siValue - 273.15
                    Exit Select
                Case 1
                    displayValue = (((siValue - 273.15) * 9.0) / 5.0) + 32.0
                    Exit Select
                Case 2
                    displayValue = siValue
                    Exit Select
                Case 3
                    displayValue = (siValue * 9.0) / 5.0
                    Exit Select
            End Select

            IsUpdating = True
            valueBox.Text = CStr(Math.Round(displayValue, 1))
            IsUpdating = False
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a conversion from Readonly Textbox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="units">Units to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadFactorInput(valueBox As TextBox, unitCombo As ComboBox, units As UnitOption(), ByRef siValue As Double)

        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
            ' The combo index must match the position in units, which holds when the combo was
            ' filled by PopulateUnitCombo from the same array.
            siValue = CType(valueBox.Text, Double) * units(unitCombo.SelectedIndex).Factor
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing an unit convertion from ANY TexBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadNumericInput(valueBox As TextBox, ByRef siValue As Double)

        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        Else
            siValue = CType(valueBox.Text, Double)
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing an unit convertion for percentage variables.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadPercentInput(valueBox As TextBox, ByRef siValue As Double)

        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        Else
            ' Entries are percentages, so 50 is stored as 0.5.
            siValue = CType(valueBox.Text, Double) / 100.0
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing an unit convertion from a readonly textBox to a ComboBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="units">Units to use</param>
    ''' <param name="siValue">Defines Unit SI variable</param>
    Public Sub WriteScaledOutput(valueBox As TextBox, unitCombo As ComboBox, units As UnitOption(), siValue As Double)

        If valueBox.Text <> "" Then
            IsUpdating = True
            valueBox.Text = CStr(Math.Round(siValue / units(unitCombo.SelectedIndex).Factor, 2))
            IsUpdating = False
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific density conversion from Readonly Textbox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ReadDensityInput(valueBox As TextBox, unitCombo As ComboBox, ByRef siValue As Double)

        If Not IsNumeric(valueBox.Text) Then
            siValue = 0
        ElseIf valueBox.ReadOnly = False AndAlso IsUpdating = False Then
            Select Case unitCombo.SelectedIndex
                Case 0
                    siValue = CType(valueBox.Text, Double)
                    Exit Select
                Case 1
                    siValue = CType(valueBox.Text, Double) * 16.018463374
                    Exit Select
                Case 2
                    siValue = (141.5 / (131.5 + (CType(valueBox.Text, Double)))) * 1000.0
                    Exit Select
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific density conversion from a readonly textBox to a combobox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub WriteDensityOutput(valueBox As TextBox, unitCombo As ComboBox, siValue As Double)

        If valueBox.Text <> "" Then
            Dim displayValue As Double

            Select Case unitCombo.SelectedIndex
                Case 0
                    displayValue = siValue
                    Exit Select
                Case 1
                    displayValue = siValue / 16.018463374
                    Exit Select
                Case 2
                    displayValue = (141500.0 / siValue) - 131.5
                    Exit Select
            End Select

            IsUpdating = True
            valueBox.Text = CStr(Math.Round(displayValue, 2))
            IsUpdating = False
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a general conversion.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="units">Units to use</param>
    ''' <param name="siValue">Defined calculated double variable</param>
    ''' <param name="storedValue">Defined calculated double variable</param>
    Public Sub ShowScaledOrZero(valueBox As TextBox, unitCombo As ComboBox, units As UnitOption(), siValue As Double, ByRef storedValue As Double)

        ' A zero siValue shows "0" and leaves storedValue as it was. Any other value is shown in
        ' the selected unit and copied to storedValue.
        If siValue = 0 Then
            valueBox.Text = "0"
        Else
            ShowScaledValue(valueBox, unitCombo, units, siValue)
            storedValue = siValue
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a general conversion for percentage variables.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ShowPlainOrZero(valueBox As TextBox, siValue As Double)

        If siValue = 0 Then
            valueBox.Text = "0"
        Else
            ' The value is written as given, neither rounded nor multiplied by 100.
            valueBox.Text = CStr(siValue)
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a density conversion for Read only TextBox to ComboBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    ''' <param name="storedValue">Defines calculated double variable</param>
    Public Sub ShowDensityOrZero(valueBox As TextBox, unitCombo As ComboBox, siValue As Double, ByRef storedValue As Double)

        ' A zero siValue is written as "0" without calling ShowDensityValue, so the °API branch
        ' never divides by zero here. storedValue changes only for a nonzero siValue and otherwise
        ' keeps its previous value.
        If siValue = 0 Then
            valueBox.Text = "0"
        Else
            ShowDensityValue(valueBox, unitCombo, siValue)
            storedValue = siValue
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific temperature conversion from ComboBox to ReadOnly TextBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    ''' <param name="storedValue">Defines calculated double variable</param>
    Public Sub ShowTemperatureOrZero(valueBox As TextBox, unitCombo As ComboBox, siValue As Double, ByRef storedValue As Double)

        If siValue = 0 Then
            valueBox.Text = "0"
        Else
            ShowTemperatureValue(valueBox, unitCombo, siValue)
            storedValue = siValue
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific pressure conversion from ComboBox to ReadOnly TextBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    ''' <param name="storedValue">Defines calculated double variable</param>
    Public Sub ShowPressureOrZero(valueBox As TextBox, unitCombo As ComboBox, siValue As Double, ByRef storedValue As Double)

        If siValue = 0 Then
            valueBox.Text = "0"
        Else
            ShowPressureValue(valueBox, unitCombo, siValue)
            storedValue = siValue
        End If

    End Sub

    ''' <summary>
    ''' Procedure for doing a general conversion.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="units">Units to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ShowScaledValue(valueBox As TextBox, unitCombo As ComboBox, units As UnitOption(), ByVal siValue As Double)

        ' IsUpdating is not raised here. A read handler on this box recomputes siValue from the
        ' rounded text unless the box is ReadOnly.
        valueBox.Text = CStr(Math.Round(siValue / units(unitCombo.SelectedIndex).Factor, 2))

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific density conversion from ComboBox to ReadOnly TextBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defined calculated double variable</param>
    Public Sub ShowDensityValue(valueBox As TextBox, unitCombo As ComboBox, ByVal siValue As Double)

        Dim displayValue As Double

        Select Case unitCombo.SelectedIndex
            Case 0
                displayValue = siValue
                Exit Select
            Case 1
                displayValue = siValue / 16.018463374
                Exit Select
            Case 2
                displayValue = (141500.0 / siValue) - 131.5
                Exit Select
        End Select

        valueBox.Text = CStr(Math.Round(displayValue, 2))

    End Sub

    ''' <summary>
    ''' Procedure for doing a specific temperature conversion from ComboBox to ReadOnly TextBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defined calculated double variable</param>
    Public Sub ShowTemperatureValue(valueBox As TextBox, unitCombo As ComboBox, ByVal siValue As Double)

        Dim displayValue As Double

        Select Case unitCombo.SelectedIndex
            Case 0
                displayValue = siValue - 273.15
                Exit Select
            Case 1
                displayValue = ((siValue - 273.15) * 9.0) / 5.0 + 32.0
                Exit Select
            Case 2
                displayValue = siValue
                Exit Select
            Case 3
                displayValue = (siValue * 9.0) / 5.0
                Exit Select
        End Select

        valueBox.Text = CStr(Math.Round(displayValue, 1))
    End Sub

    ''' <summary>
    ''' Procedure for doing a specific pressure conversion from ComboBox to ReadOnly TextBox.
    ''' </summary>
    ''' <param name="valueBox">Defines what TexBox to use</param>
    ''' <param name="unitCombo">Defines what ComboBox to use</param>
    ''' <param name="siValue">Defines calculated double variable</param>
    Public Sub ShowPressureValue(valueBox As TextBox, unitCombo As ComboBox, ByVal siValue As Double)
        If Right(unitCombo.SelectedItem, 3) = "(g)" Then
            valueBox.Text = CStr(Math.Round((siValue - 101325) / PressureUnits(unitCombo.SelectedIndex).Factor, 2))
        Else
            ' The index is shifted by half the item count, because the absolute items follow the
            ' gauge items in the combo.
            valueBox.Text = CStr(Math.Round(siValue / PressureUnits(CInt((unitCombo.SelectedIndex - (unitCombo.Items.Count / 2)))).Factor, 2))
        End If

    End Sub

    ''' <summary>
    ''' Procedure for adding all materials inside a combobox.
    ''' </summary>
    ''' <param name="listCombo">Defines the combobox to add the materials.</param>
    Public Sub PopulateMaterialList(listCombo As ComboBox)

        listCombo.Items.Add(CommonStrings.GetMaterialAc())
        listCombo.Items.Add(CommonStrings.GetMaterialAcc())
        listCombo.Items.Add(CommonStrings.GetMaterialHg())
        listCombo.Items.Add(CommonStrings.GetMaterialC())
        listCombo.Items.Add(CommonStrings.GetMaterialHf())
        listCombo.Items.Add(CommonStrings.GetMaterialCustom())

        ' The first material is preselected. The order of the Add calls fixes each material's
        ' index.
        listCombo.SelectedIndex = 0

    End Sub

    ''' <summary>
    ''' Procedure for printing the report header on a page.
    ''' </summary>
    ''' <param name="e">Defines the page to print on</param>
    ''' <param name="title">Defines the report title</param>
    ''' <param name="client">Defines the client</param>
    ''' <param name="location">Defines the location</param>
    ''' <param name="project">Defines the project</param>
    ''' <param name="tagText">Defines the tag</param>
    ''' <param name="dateText">Defines the date</param>
    ''' <param name="author">Defines the author</param>
    Public Sub PrintReportPage(ByRef e As PrintPageEventArgs, title As String, client As String, location As String, project As String, tagText As String, dateText As String, author As String)

        ' This must be set before any drawing, since every coordinate below is read as
        ' millimetres.
        e.Graphics.PageUnit = GraphicsUnit.Millimeter
        Dim framePen As New Pen(Color.Black, 0.6F), rulePen As New Pen(Color.Black, 0.3F)
        ' PageBounds is in hundredths of an inch while the page unit is now millimetres, so /100 *
        ' 25.4 converts between them. A letter page 850 wide gives 215.9 mm, so the frame runs
        ' from 25 to 200.9 and leaves 15 mm on the right. Its height of 1100 gives 279.4 mm, so
        ' the frame ends at 264.4.
        e.Graphics.DrawRectangle(framePen, New Rectangle(25, 15, CInt(e.PageBounds.Width / 100 * 25.4 - 40), CInt(e.PageBounds.Height / 100 * 25.4 - 30)))
        e.Graphics.DrawImage(My.Resources.Print_Logo, 29, 20, 26, 26)
        e.Graphics.DrawString("Belvitia " & Application.ProductVersion & " (Beta)", TitleBoldFont, Brushes.Black, 58, 19)
        ' Captions are read from label texts on other forms rather than passed in, so the header
        ' uses whatever those labels show now.
        e.Graphics.DrawString(My.Forms.Splash.Label3.Text, TitleItalicFont, Brushes.Black, 58, 29)
        e.Graphics.DrawString(title, TitleFont, Brushes.Black, 58, 39)
        ' The rule ends at page width minus 15 mm, which is the frame's right edge.
        e.Graphics.DrawLine(rulePen, 25, 50, Convert.ToInt16(e.PageBounds.Width / 100 * 25.4 - 15), 50)
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelClient.Text, BodyBoldFont, Brushes.Black, 30, 52)
        e.Graphics.DrawString(client, BodyFont, Brushes.Black, 70, 52)
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelLoc.Text, BodyBoldFont, Brushes.Black, 30, 58)
        e.Graphics.DrawString(location, BodyFont, Brushes.Black, 70, 58)
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelProj.Text, BodyBoldFont, Brushes.Black, 30, 64)
        e.Graphics.DrawString(project, BodyFont, Brushes.Black, 70, 64)
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelTag.Text, BodyBoldFont, Brushes.Black, 30, 70)
        e.Graphics.DrawString(tagText, BodyFont, Brushes.Black, 70, 70)
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelDate.Text, BodyBoldFont, Brushes.Black, 30, 76)
        e.Graphics.DrawString(dateText, BodyFont, Brushes.Black, 70, 76)
        ' The author pair shares the date row, with its label at 100 mm and its value at 130 mm.
        e.Graphics.DrawString(My.Forms._TitleBlockManager.LabelAuthor.Text, BodyBoldFont, Brushes.Black, 100, 76)
        e.Graphics.DrawString(author, BodyFont, Brushes.Black, 130, 76)
        e.Graphics.DrawLine(rulePen, 25, 84, Convert.ToInt16(e.PageBounds.Width / 100 * 25.4 - 15), 84)
        framePen.Dispose()
        rulePen.Dispose()

    End Sub

    ''' <summary>
    ''' Shows an error message.
    ''' </summary>
    ''' <param name="text">Defines the message</param>
    Public Sub ShowErrorMessage(text As String)
        MsgBox(text, MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError())
    End Sub

    ''' <summary>
    ''' Shows an attention message.
    ''' </summary>
    ''' <param name="text">Defines the message</param>
    Public Sub ShowWarningMessage(text As String)
        MsgBox(text, MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxAttention())
    End Sub

    ''' <summary>
    ''' Asks a yes/no question.
    ''' </summary>
    ''' <param name="text">Defines the question</param>
    Public Function ConfirmYesNo(text As String) As MsgBoxResult
        ' The result is MsgBoxResult.Yes or MsgBoxResult.No.
        Return MsgBox(text, MsgBoxStyle.YesNo Or MsgBoxStyle.Question, CommonStrings.GetMsgBoxQuestion())
    End Function

    ''' <summary>
    ''' Shows an information message.
    ''' </summary>
    ''' <param name="text">Defines the message</param>
    Public Sub ShowInfoMessage(text As String)
        MsgBox(text, MsgBoxStyle.Information, CommonStrings.GetMsgBoxInfo())
    End Sub

    ''' <summary>
    ''' Downloads the text at the given address; returns "1" on failure.
    ''' </summary>
    ''' <param name="url">Defines the address</param>
    Public Function DownloadText(url As String) As String
        Dim client As WebClient = Nothing
        Dim content As String
        Try
            client = New WebClient()
            ' Any failure in creating the client, opening the address or reading the text returns
            ' "1". Text that is exactly "1" therefore looks the same to the caller as a failure.
            ' StreamReader decodes with its default UTF-8; closing it closes the response stream.
            Using reader As New StreamReader(client.OpenRead(url))
                content = reader.ReadToEnd()
            End Using
        Catch ex As Exception
            content = "1"
        Finally
            If client IsNot Nothing Then client.Dispose()
        End Try
        Return content
    End Function

#End Region

#Region "Strings"

    ''' <summary>
    ''' The last window state of the main window other than minimized, as its number.
    ''' </summary>
    Public LastWindowState As String

#End Region

#Region "Objects"

    ''' <summary>
    ''' The Excel application that an export is filling in.
    ''' </summary>
    Public ExcelApp As Object

#End Region

#Region "Bool"

    ''' <summary>
    ''' Defines the variable that marks a TextBox being changed by code.
    ''' </summary>
    Public IsUpdating As Boolean

#End Region

#Region "Constants"

    ''' <summary>
    ''' Defines the Gas Ideal Constant R.
    ''' </summary>
    Public Const GasConstant As Double = 8.314472

    ''' <summary>
    ''' Defines the gravity acceleration constant g.
    ''' </summary>
    Public Const Gravity As Double = 9.80665

    ''' <summary>
    ''' Defines the standard air molecular weight.
    ''' </summary>
    Public Const AirMolarMass As Double = 28.97

#End Region

#Region "Structs"

    ''' <summary>
    ''' SI value = display value * Factor, and display value = SI value / Factor. With a Factor of
    ''' 1000, entering 2 stores 2000 and 2000 shows as 2.
    ''' </summary>
    Public Structure UnitOption

#Region "Strings"

        ''' <summary>
        ''' Defines the unit name.
        ''' </summary>
        Public UnitName As String

#End Region

#Region "Doubles"

        ''' <summary>
        ''' Defines the conversion factor.
        ''' </summary>
        Public Factor As Double

#End Region

    End Structure

    Public Structure CompoundRecord

        ''' <summary>
        ''' Defines the molecular weight.
        ''' </summary>
        Public MolecularWeight As Double

        ''' <summary>
        ''' Defines the compound name.
        ''' </summary>
        Public CompoundName As String

        ''' <summary>
        ''' Defines the critical temperature.
        ''' </summary>
        Public CriticalTemperature As Double

    End Structure

    ''' <summary>
    ''' This has the same fields as UnitOption but is a separate type. An array of one cannot be
    ''' passed where the other is expected.
    ''' </summary>
    Public Structure UnitFactor

#Region "Strings"

        ''' <summary>
        ''' Defines the unit name.
        ''' </summary>
        Public UnitName As String

#End Region

#Region "Doubles"

        ''' <summary>
        ''' Defines the conversion factor.
        ''' </summary>
        Public Factor As Double

#End Region

    End Structure

    ''' <summary>
    ''' Defines units for Pressure.
    ''' </summary>
    Public PressureUnits As UnitOption() = New UnitOption(8) {}

    ''' <summary>
    ''' Defines units for Pressure Gauge.
    ''' </summary>
    Public PressureGaugeUnits As UnitOption() = New UnitOption(8) {}

    ''' <summary>
    ''' Defines units for Length.
    ''' </summary>
    Public LengthUnits As UnitOption() = New UnitOption(4) {}

    ''' <summary>
    ''' Defines units for Mass Flow Rate.
    ''' </summary>
    Public MassFlowUnits As UnitOption() = New UnitOption(5) {}

    ''' <summary>
    ''' Defines units for Temperature.
    ''' </summary>
    Public TemperatureUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines units for Viscosity.
    ''' </summary>
    Public ViscosityUnits As UnitOption() = New UnitOption(1) {}

    ''' <summary>
    ''' Defines units for Dynamic Viscosity.
    ''' </summary>
    Public DynamicViscosityUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines units for Kinematic Viscosity.
    ''' </summary>
    Public KinematicViscosityUnits As UnitOption() = New UnitOption(1) {}

    ''' <summary>
    ''' Defines units for Volume Flow Rate.
    ''' </summary>
    Public VolumeFlowUnits As UnitOption() = New UnitOption(3) {}

    ''' <summary>
    ''' Defines units for Standard Volume Flow Rate.
    ''' </summary>
    Public StandardVolumeFlowUnits As UnitOption() = New UnitOption(4) {}

    ''' <summary>
    ''' Defines a second set of units for Standard Volume Flow Rate.
    ''' </summary>
    Public StandardVolumeFlowUnitsB As UnitOption() = New UnitOption(4) {}

    ''' <summary>
    ''' Defines the units for specific density.
    ''' </summary>
    Public SpecificDensityUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines the units for density that can be converted.
    ''' </summary>
    Public DensityUnits As UnitOption() = New UnitOption(1) {}

    ''' <summary>
    ''' Defines the units for heat capacity.
    ''' </summary>
    Public HeatCapacityUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines the units for thermal conductivity.
    ''' </summary>
    Public ThermalConductivityUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines the units for Velocity / Sonic Speeds.
    ''' </summary>
    Public VelocityUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Defines the units for Adiabatic Compressibility.
    ''' </summary>
    Public AdiabaticCompressibilityUnits As UnitOption() = New UnitOption(0) {}

    ''' <summary>
    ''' Defines the units for surface tension.
    ''' </summary>
    Public SurfaceTensionUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Units filled by the main window's Load, at the sizes it fills.
    ''' </summary>
    Public LiquidFlowUnits As UnitOption() = New UnitOption(8) {}
    Public GasFlowUnits As UnitOption() = New UnitOption(7) {}
    Public DiameterUnits As UnitOption() = New UnitOption(1) {}
    Public DimensionUnits As UnitOption() = New UnitOption(2) {}
    Public AreaUnits As UnitOption() = New UnitOption(3) {}
    Public VolumeUnits As UnitOption() = New UnitOption(4) {}
    Public PowerUnits As UnitOption() = New UnitOption(2) {}
    Public MassUnits As UnitOption() = New UnitOption(1) {}
    Public ThicknessUnits As UnitOption() = New UnitOption(2) {}

    ''' <summary>
    ''' Other names that the forms use for the same tables; each is the same array object.
    ''' </summary>
    Public CaudalArray As UnitOption() = LiquidFlowUnits, CaudalLiq As UnitOption() = LiquidFlowUnits, units_VolFlowLiq As UnitOption() = LiquidFlowUnits, FlowRateUnits As UnitOption() = LiquidFlowUnits
    Public CaudalGas As UnitOption() = GasFlowUnits, units_VolFlowGas As UnitOption() = GasFlowUnits
    Public PresionDif As UnitOption() = PressureUnits, PresionDifArray As UnitOption() = PressureUnits, DiffPressureUnits As UnitOption() = PressureUnits
    Public Velocidad As UnitOption() = VelocityUnits, VelocidadArray As UnitOption() = VelocityUnits
    Public Viscosidad As UnitOption() = ViscosityUnits, ViscosidadArray As UnitOption() = ViscosityUnits
    Public Diametro As UnitOption() = DiameterUnits, DiametroArray As UnitOption() = DiameterUnits, DiametrosPipa As UnitOption() = DiameterUnits, tablaDiameter As UnitOption() = DiameterUnits
    Public Longitud As UnitOption() = LengthUnits, LongitudArray As UnitOption() = LengthUnits, Longitudes As UnitOption() = LengthUnits
    Public tablaAltura As UnitOption() = DimensionUnits
    Public Rugosidad As UnitOption() = ThicknessUnits, LengthArrayFine As UnitOption() = ThicknessUnits
    Public tablaVolumen As UnitOption() = VolumeUnits

    ''' <summary>
    ''' A standard relief valve orifice: its letter and its effective area in in².
    ''' </summary>
    Public Structure OrificeArea
        Public Area As Double
        Public Letter As String
    End Structure

    ''' <summary>
    ''' Standard orifices D to T, smallest first.
    ''' </summary>
    Public OrificeAreas As OrificeArea() = New OrificeArea(13) {}

#End Region

#Region "Doubles"

    ''' <summary>
    ''' Standard vessel diameters, in inches.
    ''' </summary>
    Public VesselDiameters As Double() = New Double(7) {}

    ''' <summary>
    ''' Standard vessel lengths (heights of a vertical vessel), in feet.
    ''' </summary>
    Public VesselLengths As Double() = New Double(8) {}

    ''' <summary>
    ''' Nominal pipe sizes in inches (column 0) and their outside diameters in metres (column 1).
    ''' </summary>
    Public PipeSizes As Double(,) = New Double(14, 1) {}

    ''' <summary>
    ''' Plate thicknesses, in inches.
    ''' </summary>
    Public PlateThicknesses As Double() = New Double(46) {}

#End Region

#Region "Structs"

    ''' <summary>
    ''' Defines the table of compound records.
    ''' </summary>
    Public CompoundTable As CompoundRecord() = New CompoundRecord(13) {}

#End Region

#Region "Fonts"

    ''' <summary>
    ''' Defines a new Trebuchet MS Font with Regular text.
    ''' </summary>
    Public BodyFont As New Font("Trebuchet MS", 10)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font with Bold text.
    ''' </summary>
    Public BodyBoldFont As New Font("Trebuchet MS", 10, FontStyle.Bold)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font with Bold and Underlined text.
    ''' </summary>
    Public BodyUnderlinedFont As New Font("Trebuchet MS", 10, FontStyle.Bold Or FontStyle.Underline)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font with Italic text.
    ''' </summary>
    Public BodyItalicFont As New Font("Trebuchet MS", 10, FontStyle.Italic)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font 14 with Regular text.
    ''' </summary>
    Public TitleFont As New Font("Trebuchet MS", 14)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font 14 with Bold text.
    ''' </summary>
    Public TitleBoldFont As New Font("Trebuchet MS", 14, FontStyle.Bold)

    ''' <summary>
    ''' Defines a new Trebuchet MS Font 14 with Italic text.
    ''' </summary>
    Public TitleItalicFont As New Font("Trebuchet MS", 14, FontStyle.Italic)

#End Region

End Module
