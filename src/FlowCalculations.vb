' Pipe and gas-line sizing helpers: nominal size lookup, liquid pressure drop, diameter search,
' gas flow rate, compressibility, Saybolt conversion, erosional diameter, circular segment area
' and a back-pressure factor. The functions share no state and none calls another. SolveDiameter
' and the isothermal branch of CalculateGasFlowRate repeat the friction-factor logic of
' CalculatePressureDrop, and they read their iteration steps from the VB per-user settings store.
' Functions without an As clause return Object.
Imports System.Math
Module FlowCalculations
    ''' <summary>
    ''' Permite hallar el diámetro nominal adecuado de una tubería.
    ''' </summary>
    ''' <returns>Diámetro requerido </returns>
    Public Function GetNominalDiameter(ByVal diameter As Double)
        ' Column 0 holds the sizes in inches as strings, converted back to numbers in the loop;
        ' column 1 holds the label returned, such as "1½".
        Dim diametros(14, 1) As String
        Dim dPC As String = ""
        diametros(0, 0) = 1
        diametros(1, 0) = 1.5
        diametros(2, 0) = 2
        diametros(3, 0) = 3
        diametros(4, 0) = 4
        diametros(5, 0) = 6
        diametros(6, 0) = 8
        diametros(7, 0) = 10
        diametros(8, 0) = 12
        diametros(9, 0) = 14
        diametros(10, 0) = 16
        diametros(11, 0) = 18
        diametros(12, 0) = 20
        diametros(13, 0) = 24
        diametros(14, 0) = 30
        diametros(0, 1) = "1"
        diametros(1, 1) = "1½"
        diametros(2, 1) = "2"
        diametros(3, 1) = "3"
        diametros(4, 1) = "4"
        diametros(5, 1) = "6"
        diametros(6, 1) = "8"
        diametros(7, 1) = "10"
        diametros(8, 1) = "12"
        diametros(9, 1) = "14"
        diametros(10, 1) = "16"
        diametros(11, 1) = "18"
        diametros(12, 1) = "20"
        diametros(13, 1) = "24"
        diametros(14, 1) = "30"
        Dim c = 0
        ' The match is strict, so 0.0508 m gives "3", not "2". When nothing exceeds 30 in,
        ' ">30!" is returned.
        Do Until diametros(c, 0) * 0.0254 > diameter
            dPC = ">30!"
            c = c + 1
            If c > 14 Then
                GoTo terminar
            End If
        Loop
        dPC = diametros(c, 1)
terminar:
        Return dPC
    End Function

    Public Function CalculatePressureDrop(ByVal q As Double, ByVal d As Double, ByVal rho As Double, ByVal mu As Double, ByVal l As Double, ByVal e As Double, ByVal k As Double) As Double
        ' Velocity comes from flow over area, v = 4q/(πd²); for q = 0.01 and d = 0.1, v ≈ 1.273,
        ' and with rho = 1000 and mu = 0.001 that gives re ≈ 127000, so the turbulent branch is
        ' taken.
        Dim v As Double = q * 4 / (PI * d ^ 2)
        Dim re As Double = v * rho * d / mu
        Dim f As Double
        If re < 2100 Then
            f = 64 / re
        Else
            ' Swamee-Jain explicit friction factor written with the natural log: 1.325 equals
            ' 0.25·(ln 10)².
            f = 1.325 / Log(e / (d * 3.7) + 5.74 / re ^ 0.9) ^ 2
        End If
        ' Darcy loss plus a lumped fitting coefficient k, both scaled by the dynamic pressure
        ' ρv²/2.
        Return v ^ 2 / 2 * rho * (f * l / d + k)
    End Function

    Public Function SolveDiameter(ByVal q As Double, ByVal rho As Double, ByVal mu As Double) As Double
        Dim d As Double = 0
        Dim v, re, f, dp As Double
        Do
            ' The step is re-read from the settings each pass, and d grows before the first
            ' evaluation, so d is never 0 in the formulas.
            d += CDbl(GetSetting("Belvitia", "Iteracion", "Diametro", CStr(0.00254)))
            v = q * 4 / (PI * d ^ 2)
            re = v * rho * d / mu
            ' Turbulent flow is assumed here, with a fixed roughness of 4.57E-05 and a fixed
            ' length of 100 in the next line.
            f = 1.325 / Log(4.57E-05 / (d * 3.7) + 5.74 / re ^ 0.9) ^ 2
            dp = v ^ 2 / 2 * rho * f * 100 / d
            ' 0.762 is 30 in, the largest size in GetNominalDiameter; past it the search gives up
            ' and returns 0.
            If d > 0.762 Then
                Return 0
            End If
        Loop Until v < 3.5 And dp < 45000
        Return d
    End Function

    Public Function CalculateSayboltSeconds(ByVal mu As Double, ByVal rho As Double)
        Dim resultado As Object
        If mu = 0 Or rho = 0 Then
            resultado = 0
        Else
            ' Kinematic viscosity mu/rho, scaled by 1e6 to centistokes.
            Dim nu As Double = mu / rho * 1000000.0
            ' For nu = 1 this gives 4.6324 + 1.03264/0.0421852 ≈ 29.11.
            resultado = 4.6324 * nu + (1 + 0.03264 * nu) / ((3930.2 + 262.7 * nu + 23.97 * nu ^ 2 + 1.646 * nu ^ 3) * 0.00001)
        End If
        Return resultado
    End Function

    Public Function CalculateErosionalDiameter(ByVal rhoAceite As Double, ByVal rhoAgua As Double, ByVal p As Double, ByVal qGas As Double, ByVal qAceite As Double, ByVal qAgua As Double, ByVal sg As Double, ByVal t As Double, ByVal z As Double)
        ' Pascal to psi.
        p = p / 6894.75729317
        Dim rhoM, ve As Double
        ' Liquid density is the flow-weighted mix of oil and water, so qAceite + qAgua must be
        ' nonzero.
        Dim rhoL As Double = qAceite / (qAceite + qAgua) * rhoAceite + qAgua / (qAceite + qAgua) * rhoAgua
        ' Gas volume in cubic feet over liquid volume in barrels per day.
        Dim r As Double = qGas / 0.028316846592000004 / ((qAceite + qAgua) * 24 * 3600 / 0.158987294928)
        rhoM = (12409 * (rhoL / 1000) * p + 2.7 * r * sg * p) / (198.7 * p + r * t * 9 / 5 * z)
        ' Erosional velocity with a constant of 100 over the square root of mixture density.
        ve = 100 / Sqrt(rhoM)
        Dim area As Double = (9.35 + z * r * t * 9 / 5 / 21.25 / p) / ve * (qAceite + qAgua) * 24 * 3600 / 0.158987294928 / 1000
        ' Area in square inches gives the diameter in inches, which 0.0254 turns into metres.
        Return (4 * area / PI) ^ 0.5 * 0.0254
    End Function

    Public Function CalculateGasFlowRate(ByVal p1 As Double, ByVal p2 As Double, ByVal d As Double, ByVal l As Double, ByVal sg As Double, ByVal mu As Double, ByVal e As Double, ByVal t As Double, ByVal eficiencia As Double, ByVal z As Double, ByVal metodo As String)
        Dim caudal As Double
        Dim q, rho, re, f, pm As Double
        ' Any other method name returns 0. Only Panhandle A/B and AGA use eficiencia.
        Select Case metodo
            Case "Weymouth"
                p1 /= 1000
                p2 /= 1000
                ' The empirical formulas take kPa and mm. The arguments are ByVal, so the caller's
                ' values are unchanged.
                d *= 1000
                caudal = 0.33613945225758696 * d ^ 2.667 * ((p1 ^ 2 - p2 ^ 2) / (l * sg * t * z)) ^ 0.5
            Case "Panhandle A"
                p1 /= 1000
                p2 /= 1000
                d *= 1000
                caudal = 0.5897974048012381 * eficiencia * ((p1 ^ 2 - p2 ^ 2) / (sg ^ 0.858 * l * t * z)) ^ 0.5392 * d ^ 2.6182
            Case "Panhandle B"
                p1 /= 1000
                p2 /= 1000
                d *= 1000
                caudal = 0.9844184619446471 * eficiencia * ((p1 ^ 2 - p2 ^ 2) / (sg ^ 0.961 * l * t * z)) ^ 0.51 * d ^ 2.53
            Case "AGA Fully Turbulent"
                p1 /= 1000
                p2 /= 1000
                d *= 1000
                e *= 1000
                caudal = 0.051188749074759426 * eficiencia * 4 * Log10(3.7 * d / e) * Sqrt((p1 ^ 2 - p2 ^ 2) / (sg * l * t * z)) * d ^ 2.5
            Case "Spitzglass"
                p1 /= 1000
                p2 /= 1000
                d *= 1000
                caudal = 0.821 * Sqrt((p1 - p2) * d ^ 5 / (sg * l * (1 + 91.44 / d + 0.00118 * d)))
            Case "Oliphant"
                p1 /= 1000
                p2 /= 1000
                d *= 1000
                caudal = 0.051 * (d ^ 2.5 + d ^ 3 / 151.19) * 28613.295 / 29272.7925 * Sqrt(173.33999999999997 * (p1 ^ 2 - p2 ^ 2) / (sg * t * l))
            Case "Ideal Gas - Isothermal"
                q = 0
                Do
                    ' Trial flow rises in fixed steps (settings key CaudalGas) until it exceeds
                    ' the flow computed from it; the last computed value is returned.
                    q += CDbl(GetSetting("Belvitia", "Iteracion", "CaudalGas", "100"))
                    pm = (p1 + p2) / 2
                    rho = pm / (8314.472 * t) * sg * UnitConversionHelpers.AirMolarMass
                    ' The trial per-day standard flow is corrected to line pressure and
                    ' temperature, then turned into velocity and Reynolds number.
                    re = q / 24 / 3600 * t / 288.15 * 101325 / pm * 4 / (PI * d ^ 2) * rho * d / mu
                    If re < 2100 Then
                        f = 64 / re
                    Else
                        f = 1.325 / Log(e / (d * 3.7) + 5.74 / re ^ 0.9) ^ 2
                    End If
                    ' The isothermal equation includes the term 2·ln(p1/p2); 0.785398… is π/4,
                    ' giving pipe area.
                    caudal = Sqrt((p1 ^ 2 - p2 ^ 2) / (8314.472 * t * z / (sg * UnitConversionHelpers.AirMolarMass) * (f * l / d + 2 * Log(p1 / p2)))) / (4.894964775148882E-07 * sg * UnitConversionHelpers.AirMolarMass) * (0.7853981633974483 * d ^ 2)
                Loop Until q > caudal
        End Select
        Return caudal
    End Function

    Public Function CalculateCompressibilityFactor(ByVal p As Double, ByVal t As Double, ByVal sg As Double)
        Dim resultado As Object
        ' Non-positive input falls back to ideal gas, Z = 1.
        If p <= 0 Or t <= 0 Or sg <= 0 Then
            resultado = 1
        Else
            p = p / 1000
            ' Pressure is now in kPa; at 500 kPa Z = 1/1.015 ≈ 0.985.
            If p < 801 Then
                resultado = 1 / (1 + 3.0E-05 * p)
            Else
                Dim fpv As Object = Sqrt(1 + p * 5270 * 10 ^ (1.785 * sg) / t ^ 3.825)
                resultado = 1 / fpv ^ 2
            End If
        End If
        Return resultado
    End Function

    Public Function CalculateSegmentArea(ByVal d As Double, ByVal h As Double)
        Dim r As Double = d / 2
        ' Area of a circular segment of depth h; h = r yields half the circle and h = d the whole
        ' circle.
        Return r ^ 2 * Acos((r - h) / r) - (r - h) * Sqrt(2 * r * h - h ^ 2)
    End Function

    Public Function GetPressureRatioFactor(ByVal pSet As Double, ByVal pBack As Double, ByVal sobrepresion As Double)
        Dim resultado As Object
        ' The overpressure must equal 0.1, 0.16 or 0.21 exactly, since Doubles are compared with
        ' =.
        If sobrepresion = 0.1 Then
            ' Gauge ratio of back pressure to set pressure, using 101325 Pa as atmosphere. A ratio
            ' of 0.5 gives 1 − 0.2·1.55 = 0.69.
            If (pBack - 101325) / (pSet - 101325) < 0.3 Then
                resultado = 1
            Else
                resultado = 1 - ((pBack - 101325) / (pSet - 101325) - 0.3) * 1.5499999999999998
            End If
        ElseIf sobrepresion = 0.16 Then
            If (pBack - 101325) / (pSet - 101325) < 0.38 Then
                resultado = 1
            Else
                resultado = 1 - ((pBack - 101325) / (pSet - 101325) - 0.38) * 0.75
            End If
        ElseIf sobrepresion = 0.21 Then
            resultado = 1
        Else
            ' -1 marks an unsupported overpressure.
            resultado = -1
        End If
        Return resultado
    End Function
End Module
