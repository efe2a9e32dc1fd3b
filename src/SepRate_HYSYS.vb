''' <summary>
''' Starts or attaches to HYSYS through late-bound COM, lets the user pick a simulation case, then a
''' flowsheet, then a material stream, and copies that stream's gas and liquid properties into the
''' SepRate form's input boxes. Each click handler stores its choice in a shared Object field, then
''' disables its own group box and enables the next one. The steps therefore run in a fixed order:
''' connect, case, flowsheet, stream, OK. The COM references are set to Nothing when the form is
''' disposed and before it closes after reading.
''' </summary>
Public Class SepRate_HYSYS

    ''' <summary>
    ''' Late-bound HYSYS application; the case, flowsheet, stream and fluid fields below are reached
    ''' from it one level at a time.
    ''' </summary>
    Dim Hysys As Object
    Dim SelectedCase As Object
    Dim SelectedFlowsheet As Object
    Dim Stream As Object
    Dim fluid As Object

    Private Sub Label1_Click(sender As Object, e As EventArgs) Handles Label1.Click
        Try
            ' If HYSYS cannot be started or reached, the form reports the error and closes, since
            ' every later step needs this object.
            Hysys = CreateObject("HYSYS.Application")
            Hysys.Visible = True
        Catch ex As Exception
            MsgBox(SepRateHysysStrings.GetStringNoHayHysys(), MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError())
            Me.Close()
            Exit Sub
        End Try

        Me.ListBoxCases.Items.Clear()
        Me.ListBoxSheets.Items.Clear()
        Me.ListBoxStreams.Items.Clear()

        ' Which picture stays on top shows the state: yellow means the simulator started with no
        ' case, green means cases are open.
        If Hysys.SimulationCases.Count = 0 Then
            Me.Label1.Text = SepRateHysysStrings.GetStringHysysOk()
            PictureBoxRed.SendToBack()
            PictureBoxGreen.SendToBack()
        Else
            Me.Label1.Text = SepRateHysysStrings.GetStringHysysAbierto()
            PictureBoxRed.SendToBack()
            PictureBoxYellow.SendToBack()

            ' Cases are listed by title, and the case click handler finds its case again by that
            ' same title.
            For Each j In Hysys.SimulationCases
                ListBoxCases.Items.Add(j.Title.Value)
            Next

            GroupBox1.Enabled = False
            GroupBox2.Enabled = True
        End If

    End Sub

    Private Sub SepRate_HYSYS_Disposed(sender As Object, e As EventArgs) Handles Me.Disposed
        Hysys = Nothing
        SelectedCase = Nothing
        SelectedFlowsheet = Nothing
        Stream = Nothing
        fluid = Nothing
    End Sub

    Private Sub ListBoxCases_Click(sender As Object, e As EventArgs) Handles ListBoxCases.Click
        If Not ListBoxCases.SelectedItems.Count = 0 Then

            ' Cases are matched by title, so if two open cases share a title, the last one found
            ' is the one kept and activated.
            For Each g In Hysys.SimulationCases
                If g.Title.Value = ListBoxCases.Text Then
                    SelectedCase = g
                    SelectedCase.Activate()
                End If

            Next

            ' The main flowsheet comes first, followed by its sub-flowsheets, so the sheet handler
            ' can check the main name before searching the sub-flowsheets.
            ListBoxSheets.Items.Add(SelectedCase.Flowsheet.name)

            If SelectedCase.Flowsheet.Flowsheets.Count > 0 Then
                For Each j In SelectedCase.Flowsheet.Flowsheets
                    ListBoxSheets.Items.Add(j.name)
                Next
            End If

            GroupBox2.Enabled = False
            GroupBox3.Enabled = True
        End If
    End Sub

    Private Sub ListBoxSheets_Click(sender As Object, e As EventArgs) Handles ListBoxSheets.Click
        If Not ListBoxSheets.SelectedItems.Count = 0 Then

            Dim j

            If ListBoxSheets.Text = SelectedCase.Flowsheet.name Then
                SelectedFlowsheet = SelectedCase.Flowsheet
            Else
                For Each j In SelectedCase.Flowsheet.Flowsheets
                    If j.name = ListBoxSheets.Text Then
                        SelectedFlowsheet = j
                    End If
                Next
            End If

            ' Only material streams are offered; the OK handler later matches the chosen name
            ' against all streams of this flowsheet.
            For Each jj In SelectedFlowsheet.MaterialStreams
                ListBoxStreams.Items.Add(jj.Name)
            Next
            GroupBox3.Enabled = False
            GroupBox4.Enabled = True
        End If
    End Sub

    Private Sub DataReading(sender As Object, e As EventArgs) Handles ButtonOK.Click
        ' Any runtime error from here on, including a missing phase on the stream, jumps to
        ' Problem.
        On Error GoTo Problem

        If ListBoxStreams.SelectedItems.Count = 0 Then
            MsgBox(SepRateHysysStrings.GetErrorSeleccionarCorriente(), MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxAttention())
            Exit Sub
        End If

        For Each i In SelectedFlowsheet.Streams
            If i.name = ListBoxStreams.SelectedItem Then
                Stream = i

                If Stream.IsValid = False Then
                    GoTo Invalid
                End If

                ' A vapour fraction of exactly 0 or 1 means the stream has a single phase, so it
                ' cannot supply both gas and liquid properties.
                If Stream.VapourFractionValue = 0 Or Stream.VapourFractionValue = 1 Then
                    GoTo Invalid2
                End If

                fluid = Stream.DuplicateFluid

                ' Gas specific gravity is the vapour molar weight divided by the molar mass of
                ' air.
                My.Forms.SepRate.TextBoxSG.Text = Math.Round(fluid.VapourPhase.MolecularWeightValue / UnitConversionHelpers.AirMolarMass, 3)

                My.Forms.SepRate.TextBoxZ.Text = Math.Round(fluid.VapourPhase.CompressibilityValue, 3)

                ' Viscosity is divided by 1000 before it is shown, and the helper then scales it
                ' to the unit chosen in the combo box.
                UnitConversionHelpers.ShowScaledValue(My.Forms.SepRate.TextBoxMug, My.Forms.SepRate.ComboBoxMug, UnitConversionHelpers.ViscosityUnits, fluid.VapourPhase.ViscosityValue / 1000)

                UnitConversionHelpers.ShowDensityValue(My.Forms.SepRate.TextBoxRhol, My.Forms.SepRate.ComboBoxRhol, fluid.LightLiquidPhase.MassDensityValue)

                UnitConversionHelpers.ShowScaledValue(My.Forms.SepRate.TextBoxMul, My.Forms.SepRate.ComboBoxMul, UnitConversionHelpers.ViscosityUnits, fluid.LightLiquidPhase.ViscosityValue / 1000)


                ' Heavy-liquid properties are read only for the three-phase separator types; for
                ' other types the heavy-liquid boxes are left unchanged.
                If My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoVert3F() Or My.Forms.SepRate.ComboTipoSep.SelectedItem = SepRateStrings.GetTipoHor3F() Then
                    UnitConversionHelpers.ShowDensityValue(My.Forms.SepRate.TextBoxRhoh, My.Forms.SepRate.ComboBoxRhoh, fluid.HeavyLiquidPhase.MassDensityValue)

                    UnitConversionHelpers.ShowScaledValue(My.Forms.SepRate.TextBoxMuh, My.Forms.SepRate.ComboBoxMuh, UnitConversionHelpers.ViscosityUnits, fluid.HeavyLiquidPhase.ViscosityValue / 1000)
                End If

                ' Adding 273.15 turns degrees Celsius into kelvin, and pressure is multiplied by
                ' 1000 before the helpers convert both to the selected units.
                UnitConversionHelpers.ShowTemperatureValue(My.Forms.SepRate.TextBoxT, My.Forms.SepRate.ComboBoxT, Stream.TemperatureValue + 273.15)
                UnitConversionHelpers.ShowPressureValue(My.Forms.SepRate.TextBoxP, My.Forms.SepRate.ComboBoxP, Stream.PressureValue * 1000)

            End If

        Next

        Hysys = Nothing
        SelectedCase = Nothing
        SelectedFlowsheet = Nothing
        Stream = Nothing
        fluid = Nothing

        Me.Close()
        Exit Sub

' An unexpected error shows a message, releases the COM references and closes the form.
Problem:
        MsgBox(SepRateHysysStrings.GetErrorCorriente(), MsgBoxStyle.Critical, CommonStrings.GetMsgBoxError())

        Hysys = Nothing
        SelectedCase = Nothing
        SelectedFlowsheet = Nothing
        Stream = Nothing
        fluid = Nothing

        Me.Close()
        Exit Sub
' Invalid and Invalid2 leave the form open and keep all references, so the user can choose another
' stream and press OK again.
Invalid:
        MsgBox(SepRateHysysStrings.GetErrorCorrienteInvalida(), MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxAttention())
        Exit Sub
Invalid2:
        MsgBox(SepRateHysysStrings.GetErrorNoBifasica(), MsgBoxStyle.Exclamation, CommonStrings.GetMsgBoxAttention())
        Exit Sub
    End Sub


End Class
