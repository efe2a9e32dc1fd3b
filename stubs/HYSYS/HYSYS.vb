' Stand-in for the automation server of the HYSYS process simulator (ProgId "HYSYS.Application"),
' which these machines lack: only the members that Belvitia's HYSYS import calls. Under Mono,
' CreateObject("HYSYS.Application") finds the class below by its ProgId. The cases come from a
' text file named by the environment variable HYSYS_CASES; without it the server does not start.
' File lines: "Case: title", "Flowsheet: name" (the first of a case is its main flowsheet, later
' ones its sub-flowsheets), "Stream: name", then the stream's "Property = value" lines, in the
' units HYSYS reports: VapourFraction, Temperature (°C), Pressure (kPa), and per phase
' (VapourPhase, LightLiquidPhase, HeavyLiquidPhase) MolecularWeight, Compressibility,
' Viscosity (cP), MassDensity (kg/m³). "#" starts a comment line.
Imports System.Globalization
Imports System.IO
Imports System.Runtime.InteropServices

Namespace HYSYS

    <ProgId("HYSYS.Application")>
    Public Class Application

        Public Property Visible As Boolean
        Public ReadOnly Property SimulationCases As New List(Of SimulationCase)

        Public Sub New()
            Dim path = Environment.GetEnvironmentVariable("HYSYS_CASES")
            If String.IsNullOrEmpty(path) Then Throw New FileNotFoundException("HYSYS_CASES names no case file.")
            Dim simCase As SimulationCase = Nothing
            Dim sheet As Flowsheet = Nothing
            Dim stream As ProcessStream = Nothing
            For Each line In File.ReadAllLines(path).Select(Function(l) l.Trim())
                If line = "" OrElse line.StartsWith("#") Then Continue For
                Dim colon = line.IndexOf(":"c)
                Dim equals = line.IndexOf("="c)
                If equals > 0 AndAlso (colon < 0 OrElse equals < colon) Then
                    stream.Values(line.Substring(0, equals).Trim()) = Double.Parse(line.Substring(equals + 1), CultureInfo.InvariantCulture)
                    Continue For
                End If
                Dim name = line.Substring(colon + 1).Trim()
                Select Case line.Substring(0, colon).Trim()
                    Case "Case"
                        simCase = New SimulationCase(name)
                        SimulationCases.Add(simCase)
                    Case "Flowsheet"
                        sheet = New Flowsheet(name)
                        If simCase.Flowsheet Is Nothing Then simCase.Flowsheet = sheet Else simCase.Flowsheet.Flowsheets.Add(sheet)
                    Case "Stream"
                        stream = New ProcessStream(name)
                        sheet.MaterialStreams.Add(stream)
                End Select
            Next
        End Sub
    End Class

    ''' <summary>A case's title variable.</summary>
    Public Class TextVariable
        Public ReadOnly Property Value As String

        Public Sub New(value As String)
            Me.Value = value
        End Sub
    End Class

    Public Class SimulationCase
        Public ReadOnly Property Title As TextVariable
        Public Property Flowsheet As Flowsheet

        Public Sub New(title As String)
            Me.Title = New TextVariable(title)
        End Sub

        ''' <summary>Brings the case's window forward; the stand-in has no window.</summary>
        Public Sub Activate()
        End Sub
    End Class

    Public Class Flowsheet
        Public ReadOnly Property Name As String
        Public ReadOnly Property Flowsheets As New List(Of Flowsheet)
        Public ReadOnly Property MaterialStreams As New List(Of ProcessStream)

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>All streams of the flowsheet; the stand-in has material streams only.</summary>
        Public ReadOnly Property Streams As List(Of ProcessStream)
            Get
                Return MaterialStreams
            End Get
        End Property
    End Class

    Public Class ProcessStream
        Friend ReadOnly Values As New Dictionary(Of String, Double)
        Public ReadOnly Property Name As String

        Public Sub New(name As String)
            Me.Name = name
        End Sub

        ''' <summary>A stream read from the file is never a stale reference.</summary>
        Public ReadOnly Property IsValid As Boolean
            Get
                Return True
            End Get
        End Property

        Public ReadOnly Property VapourFractionValue As Double
            Get
                Return Values("VapourFraction")
            End Get
        End Property

        Public ReadOnly Property TemperatureValue As Double
            Get
                Return Values("Temperature")
            End Get
        End Property

        Public ReadOnly Property PressureValue As Double
            Get
                Return Values("Pressure")
            End Get
        End Property

        Public Function DuplicateFluid() As Fluid
            Return New Fluid(Values)
        End Function
    End Class

    Public Class Fluid
        Public ReadOnly Property VapourPhase As Phase
        Public ReadOnly Property LightLiquidPhase As Phase
        Public ReadOnly Property HeavyLiquidPhase As Phase

        Friend Sub New(values As Dictionary(Of String, Double))
            VapourPhase = New Phase(values, "VapourPhase.")
            LightLiquidPhase = New Phase(values, "LightLiquidPhase.")
            HeavyLiquidPhase = New Phase(values, "HeavyLiquidPhase.")
        End Sub
    End Class

    ''' <summary>One phase of a fluid; reading a property that the file does not give throws.</summary>
    Public Class Phase
        Private ReadOnly _values As Dictionary(Of String, Double)
        Private ReadOnly _prefix As String

        Friend Sub New(values As Dictionary(Of String, Double), prefix As String)
            _values = values
            _prefix = prefix
        End Sub

        Public ReadOnly Property MolecularWeightValue As Double
            Get
                Return _values(_prefix & "MolecularWeight")
            End Get
        End Property

        Public ReadOnly Property CompressibilityValue As Double
            Get
                Return _values(_prefix & "Compressibility")
            End Get
        End Property

        Public ReadOnly Property ViscosityValue As Double
            Get
                Return _values(_prefix & "Viscosity")
            End Get
        End Property

        Public ReadOnly Property MassDensityValue As Double
            Get
                Return _values(_prefix & "MassDensity")
            End Get
        End Property
    End Class

End Namespace
