''' <summary>
''' Lets the user review and change eight template folder locations and store them in the per-user
''' Visual Basic application settings under "Belvitia", section "Ubicaciones". On load, each text
''' box gets its stored path, or a matching subfolder of "Templates" beside the executable when no
''' value is stored. Each browse button opens a single shared folder dialog at the box's current
''' path and copies the chosen folder back. Nothing is written until Button8 saves all eight keys
''' and closes.
''' </summary>
Public Class _Templates

    ''' <summary>
    ''' GetSetting only reads here, so opening and then closing the form leaves the stored values as
    ''' they were.
    ''' </summary>
    Private Sub _Templates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        TextBoxSR.Text = GetSetting("Belvitia", "Ubicaciones", "SepRate", Application.StartupPath & "\Templates\SepRate")
        TextBoxCP.Text = GetSetting("Belvitia", "Ubicaciones", "CompPower", Application.StartupPath & "\Templates\CompPower")
        TextBoxGD.Text = GetSetting("Belvitia", "Ubicaciones", "GasDrop", Application.StartupPath & "\Templates\GasDrop")
        TextBoxLD.Text = GetSetting("Belvitia", "Ubicaciones", "LiqDrop", Application.StartupPath & "\Templates\LiqDrop")
        TextBoxPN.Text = GetSetting("Belvitia", "Ubicaciones", "PumpNPSH", Application.StartupPath & "\Templates\PumpNPSH")
        TextBoxGP.Text = GetSetting("Belvitia", "Ubicaciones", "GasPSV", Application.StartupPath & "\Templates\GasPSV")
        TextBoxLP.Text = GetSetting("Belvitia", "Ubicaciones", "LiqPSV", Application.StartupPath & "\Templates\LiqPSV")
        TextBoxSP.Text = GetSetting("Belvitia", "Ubicaciones", "SteamPSV", Application.StartupPath & "\Templates\SteamPSV")

    End Sub

    ''' <summary>
    ''' The key names must match those read in the Load handler, or a saved path would not be found
    ''' on the next load.
    ''' </summary>
    Private Sub Button8_Click(sender As Object, e As EventArgs) Handles Button8.Click

        SaveSetting("Belvitia", "Ubicaciones", "SepRate", TextBoxSR.Text)
        SaveSetting("Belvitia", "Ubicaciones", "CompPower", TextBoxCP.Text)
        SaveSetting("Belvitia", "Ubicaciones", "GasDrop", TextBoxGD.Text)
        SaveSetting("Belvitia", "Ubicaciones", "LiqDrop", TextBoxLD.Text)
        SaveSetting("Belvitia", "Ubicaciones", "PumpNPSH", TextBoxPN.Text)
        SaveSetting("Belvitia", "Ubicaciones", "GasPSV", TextBoxGP.Text)
        SaveSetting("Belvitia", "Ubicaciones", "LiqPSV", TextBoxLP.Text)
        SaveSetting("Belvitia", "Ubicaciones", "SteamPSV", TextBoxSP.Text)

        ' Closing the form any other way discards the edits, because Button8 is the only place
        ' that writes settings.
        Me.Close()

    End Sub

    ''' <summary>
    ''' Every browse handler below follows this same pattern, each with its own text box.
    ''' </summary>
    Private Sub ButtonSR_Click(sender As Object, e As EventArgs) Handles ButtonSR.Click

        ' An empty box skips the seeding, so the shared dialog opens at whatever path it last
        ' held, possibly one chosen for another box.
        If TextBoxSR.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxSR.Text
        End If

        ' The dialog result is not checked. After a cancel, SelectedPath still holds the seeded
        ' value, so the box's text is written back unchanged.
        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxSR.Text = FolderBrowserDialog1.SelectedPath


    End Sub

    Private Sub ButtonCP_Click(sender As Object, e As EventArgs) Handles ButtonCP.Click

        If TextBoxCP.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxCP.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxCP.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub ButtonGD_Click(sender As Object, e As EventArgs) Handles ButtonGD.Click

        If TextBoxGD.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxGD.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxGD.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub ButtonLD_Click(sender As Object, e As EventArgs) Handles ButtonLD.Click

        If TextBoxLD.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxLD.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxLD.Text = FolderBrowserDialog1.SelectedPath


    End Sub

    Private Sub ButtonPN_Click(sender As Object, e As EventArgs) Handles ButtonPN.Click


        ' The same empty-box rule applies here. SelectedPath may still hold a folder chosen
        ' through another button.
        If TextBoxPN.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxPN.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxPN.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub ButtonGP_Click(sender As Object, e As EventArgs) Handles ButtonGP.Click

        If TextBoxGP.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxGP.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxGP.Text = FolderBrowserDialog1.SelectedPath


    End Sub

    Private Sub ButtonLP_Click(sender As Object, e As EventArgs) Handles ButtonLP.Click


        If TextBoxLP.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxLP.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        TextBoxLP.Text = FolderBrowserDialog1.SelectedPath

    End Sub

    Private Sub ButtonSP_Click(sender As Object, e As EventArgs) Handles ButtonSP.Click

        If TextBoxSP.Text <> "" Then
            FolderBrowserDialog1.SelectedPath = TextBoxSP.Text
        End If

        Me.FolderBrowserDialog1.ShowDialog()
        ' Any folder picked here, even one outside the default "Templates" tree, is stored when
        ' the user saves.
        TextBoxSP.Text = FolderBrowserDialog1.SelectedPath

    End Sub
End Class
