''' <summary>
''' Builds pipe lookup tables in memory when the form loads, then turns list selections into an
''' inner diameter, outer diameter, wall thickness, schedule and two pressure values. Every table is
''' indexed by the row of the size picked in ListBoxDn, so DString, PipeData, the four rating tables
''' and UnitConversionHelpers.PipeSizes must all keep the same size order. Picking a size rebuilds
''' the schedule list. Picking a rating fills the inner diameter and schedule from that rating's
''' table and shows Pa38 and Pa93. Picking a schedule takes the inner diameter from PipeData and
''' clears the rating. InnerDiameter, OuterDiameter and Thickness are shared between handlers, and
''' the thickness is half the difference between the two diameters, so it is only worked out once
''' both are set.
''' </summary>
Public Class _PipingClass
    ''' <summary>
    ''' These three fields are passed as the last argument to the ShowScaledOrZero and
    ''' SyncFactorField calls below, and the handlers read the diameters back right after those
    ''' calls to work out the thickness.
    ''' </summary>
    Public InnerDiameter As Double
    Public OuterDiameter As Double
    Public Thickness As Double
    ''' <summary>
    ''' Each rating table has one row per size, in DString order. Column 0 is an inner diameter in
    ''' inches and column 1 the matching schedule number. Both are stored as strings, and the
    ''' diameter is turned back into a number when it is multiplied by 0.0254.
    ''' </summary>
    Dim Rating150Schedules(13, 1) As String
    Dim Rating300Schedules(13, 1) As String
    Dim Rating600Schedules(13, 1) As String
    Dim Rating900Schedules(13, 1) As String
    ''' <summary>
    ''' Rows are sizes and columns are positions in ListBoxSchedule. UnitName is the label shown in
    ''' the list and Factor is the inner diameter in inches. Rows hold 6 to 14 entries, and each row
    ''' is filled from column 0 without gaps, so a ListBoxSchedule index can be used directly as the
    ''' PipeData column.
    ''' </summary>
    Dim PipeData(13, 13) As UnitConversionHelpers.UnitFactor
    ''' <summary>
    ''' Size labels with an inch mark, since Chr(34) is the double quote. Each index is the row used
    ''' in every table.
    ''' </summary>
    Public DString(13) As String

    ''' <summary>
    ''' The pressure pair of the last recognised rating. The values are kept when the rating is
    ''' cleared, and the unit combo handlers only redisplay them while a rating is selected.
    ''' </summary>
    Dim Pa38, Pa93 As Double

    ''' <summary>
    ''' The other handlers index the tables filled here without any bounds checks, so they only work
    ''' after this has run.
    ''' </summary>
    Private Sub _PipingClass_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' Leaving when the size list already has items keeps a second Load on the same instance
        ' from adding the sizes and ratings twice.
        If ListBoxDn.Items.Count > 0 Then
            Exit Sub
        End If

        UnitConversionHelpers.PopulatePressureUnits(ComboBoxPat38)
        UnitConversionHelpers.PopulatePressureUnits(ComboBoxPat93)
        ' ComboBoxDi is filled before ComboBoxDe and ComboBoxt, so if filling it raises
        ' ComboBoxDi_SelectedIndexChanged, the other two combos are still empty at that moment.
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDi, UnitConversionHelpers.DiameterUnits, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxDe, UnitConversionHelpers.DiameterUnits, "Diametro")
        UnitConversionHelpers.PopulateUnitCombo(ComboBoxt, UnitConversionHelpers.DiameterUnits, "Diametro")

        'Load schedule database for diameters

        PipeData(0, 0).UnitName = "5S"
        ' Members are set directly on array elements, which only works because UnitFactor is a
        ' structure; with a class, the elements would be Nothing. In every row the inner diameter
        ' shrinks from left to right, so the list runs from the thinnest wall to the thickest.
        PipeData(0, 0).Factor = 1.185
        PipeData(0, 1).UnitName = "10S"
        PipeData(0, 1).Factor = 1.097
        PipeData(0, 2).UnitName = "40ST, 40S"
        PipeData(0, 2).Factor = 1.049
        PipeData(0, 3).UnitName = "80XS, 80S"
        PipeData(0, 3).Factor = 0.957
        PipeData(0, 4).UnitName = "160"
        PipeData(0, 4).Factor = 0.815
        PipeData(0, 5).UnitName = "XX"
        PipeData(0, 5).Factor = 0.599

        PipeData(1, 0).UnitName = "5S"
        PipeData(1, 0).Factor = 1.77
        PipeData(1, 1).UnitName = "10S"
        PipeData(1, 1).Factor = 1.682
        PipeData(1, 2).UnitName = "40ST, 40S"
        PipeData(1, 2).Factor = 1.61
        PipeData(1, 3).UnitName = "80XS, 80S"
        PipeData(1, 3).Factor = 1.5
        PipeData(1, 4).UnitName = "160"
        PipeData(1, 4).Factor = 1.338
        PipeData(1, 5).UnitName = "XX"
        PipeData(1, 5).Factor = 1.1

        PipeData(2, 0).UnitName = "5S"
        PipeData(2, 0).Factor = 2.245
        PipeData(2, 1).UnitName = "10S"
        PipeData(2, 1).Factor = 2.157
        PipeData(2, 2).UnitName = "40ST, 40S"
        PipeData(2, 2).Factor = 2.067
        PipeData(2, 3).UnitName = "80ST, 80S"
        PipeData(2, 3).Factor = 1.939
        PipeData(2, 4).UnitName = "160"
        PipeData(2, 4).Factor = 1.687
        PipeData(2, 5).UnitName = "XX"
        PipeData(2, 5).Factor = 1.503

        PipeData(3, 0).UnitName = "5S"
        PipeData(3, 0).Factor = 3.334
        PipeData(3, 1).UnitName = "10S"
        PipeData(3, 1).Factor = 3.26
        PipeData(3, 2).UnitName = "40ST, 40S"
        PipeData(3, 2).Factor = 3.068
        PipeData(3, 3).UnitName = "80XS, 80S"
        PipeData(3, 3).Factor = 2.9
        PipeData(3, 4).UnitName = "160"
        PipeData(3, 4).Factor = 2.624
        PipeData(3, 5).UnitName = "XX"
        PipeData(3, 5).Factor = 2.3

        PipeData(4, 0).UnitName = "5S"
        PipeData(4, 0).Factor = 4.334
        PipeData(4, 1).UnitName = "10S"
        PipeData(4, 1).Factor = 4.26
        PipeData(4, 2).UnitName = "40ST, 40S"
        PipeData(4, 2).Factor = 4.026
        PipeData(4, 3).UnitName = "80XS, 80S"
        PipeData(4, 3).Factor = 3.826
        ' Rows differ in length and in which schedules they hold, so a schedule name must be
        ' looked up per row and never by a fixed column.
        PipeData(4, 4).UnitName = "120"
        PipeData(4, 4).Factor = 3.624
        PipeData(4, 5).UnitName = "160"
        PipeData(4, 5).Factor = 3.438
        PipeData(4, 6).UnitName = "XX"
        PipeData(4, 6).Factor = 3.152

        PipeData(5, 0).UnitName = "5S"
        PipeData(5, 0).Factor = 6.407
        PipeData(5, 1).UnitName = "10S"
        PipeData(5, 1).Factor = 6.357
        PipeData(5, 2).UnitName = "40ST, 40S"
        PipeData(5, 2).Factor = 6.065
        PipeData(5, 3).UnitName = "80XS, 80S"
        PipeData(5, 3).Factor = 5.761
        PipeData(5, 4).UnitName = "120"
        PipeData(5, 4).Factor = 5.501
        PipeData(5, 5).UnitName = "160"
        PipeData(5, 5).Factor = 5.187
        PipeData(5, 6).UnitName = "XX"
        PipeData(5, 6).Factor = 4.897

        PipeData(6, 0).UnitName = "5S"
        PipeData(6, 0).Factor = 8.407
        PipeData(6, 1).UnitName = "10S"
        PipeData(6, 1).Factor = 8.329
        PipeData(6, 2).UnitName = "20"
        PipeData(6, 2).Factor = 8.125
        PipeData(6, 3).UnitName = "30"
        PipeData(6, 3).Factor = 8.071
        PipeData(6, 4).UnitName = "40ST, 40S"
        PipeData(6, 4).Factor = 7.981
        PipeData(6, 5).UnitName = "60"
        PipeData(6, 5).Factor = 7.813
        PipeData(6, 6).UnitName = "80XS, 80S"
        PipeData(6, 6).Factor = 7.625
        PipeData(6, 7).UnitName = "100"
        PipeData(6, 7).Factor = 7.437
        PipeData(6, 8).UnitName = "120"
        PipeData(6, 8).Factor = 7.187
        PipeData(6, 9).UnitName = "140"
        PipeData(6, 9).Factor = 7.001
        ' "XX" comes before "160" in this row because entries follow the inner diameter rather
        ' than the schedule number: 6.875 is larger than 6.813.
        PipeData(6, 10).UnitName = "XX"
        PipeData(6, 10).Factor = 6.875
        PipeData(6, 11).UnitName = "160"
        PipeData(6, 11).Factor = 6.813

        PipeData(7, 0).UnitName = "5S"
        PipeData(7, 0).Factor = 10.482
        PipeData(7, 1).UnitName = "10S"
        PipeData(7, 1).Factor = 10.42
        PipeData(7, 2).UnitName = "20"
        PipeData(7, 2).Factor = 10.25
        PipeData(7, 3).UnitName = "30"
        PipeData(7, 3).Factor = 10.136
        PipeData(7, 4).UnitName = "40ST, 40S"
        PipeData(7, 4).Factor = 10.02
        PipeData(7, 5).UnitName = "80S, 60XS"
        PipeData(7, 5).Factor = 9.75
        PipeData(7, 6).UnitName = "80"
        PipeData(7, 6).Factor = 9.562
        PipeData(7, 7).UnitName = "100"
        PipeData(7, 7).Factor = 9.312
        PipeData(7, 8).UnitName = "120"
        PipeData(7, 8).Factor = 9.062
        PipeData(7, 9).UnitName = "140, XX"
        PipeData(7, 9).Factor = 8.75
        PipeData(7, 10).UnitName = "160"
        PipeData(7, 10).Factor = 8.5

        PipeData(8, 0).UnitName = "5S"
        PipeData(8, 0).Factor = 12.438
        PipeData(8, 1).UnitName = "10S"
        PipeData(8, 1).Factor = 12.39
        PipeData(8, 2).UnitName = "20"
        PipeData(8, 2).Factor = 12.25
        PipeData(8, 3).UnitName = "30"
        PipeData(8, 3).Factor = 12.09
        PipeData(8, 4).UnitName = "ST, 40S"
        PipeData(8, 4).Factor = 12
        PipeData(8, 5).UnitName = "40"
        PipeData(8, 5).Factor = 11.938
        PipeData(8, 6).UnitName = "XS, 80S"
        PipeData(8, 6).Factor = 11.75
        PipeData(8, 7).UnitName = "60"
        PipeData(8, 7).Factor = 11.626
        PipeData(8, 8).UnitName = "80"
        PipeData(8, 8).Factor = 11.374
        PipeData(8, 9).UnitName = "100"
        PipeData(8, 9).Factor = 11.062
        PipeData(8, 10).UnitName = "120, XX"
        PipeData(8, 10).Factor = 10.75
        PipeData(8, 11).UnitName = "140"
        PipeData(8, 11).Factor = 10.5
        PipeData(8, 12).UnitName = "160"
        PipeData(8, 12).Factor = 10.126


        PipeData(9, 0).UnitName = "5S"
        PipeData(9, 0).Factor = 13.688
        PipeData(9, 1).UnitName = "10S"
        PipeData(9, 1).Factor = 13.624
        PipeData(9, 2).UnitName = "10"
        PipeData(9, 2).Factor = 13.5
        PipeData(9, 3).UnitName = "20"
        PipeData(9, 3).Factor = 13.376
        PipeData(9, 4).UnitName = "30, ST"
        PipeData(9, 4).Factor = 13.25
        PipeData(9, 5).UnitName = "40"
        PipeData(9, 5).Factor = 13.124
        PipeData(9, 6).UnitName = "XS"
        PipeData(9, 6).Factor = 13
        PipeData(9, 7).UnitName = "60"
        PipeData(9, 7).Factor = 12.812
        PipeData(9, 8).UnitName = "80"
        PipeData(9, 8).Factor = 12.5
        PipeData(9, 9).UnitName = "100"
        PipeData(9, 9).Factor = 12.124
        PipeData(9, 10).UnitName = "120"
        PipeData(9, 10).Factor = 11.812
        PipeData(9, 11).UnitName = "140"
        PipeData(9, 11).Factor = 11.5
        PipeData(9, 12).UnitName = "160"
        PipeData(9, 12).Factor = 11.188

        PipeData(10, 0).UnitName = "5S"
        PipeData(10, 0).Factor = 15.67
        PipeData(10, 1).UnitName = "10S"
        PipeData(10, 1).Factor = 15.624
        PipeData(10, 2).UnitName = "10"
        PipeData(10, 2).Factor = 15.5
        PipeData(10, 3).UnitName = "20"
        PipeData(10, 3).Factor = 15.376
        PipeData(10, 4).UnitName = "30, ST"
        PipeData(10, 4).Factor = 15.25
        PipeData(10, 5).UnitName = "40, XS"
        PipeData(10, 5).Factor = 15
        PipeData(10, 6).UnitName = "60"
        PipeData(10, 6).Factor = 14.688
        PipeData(10, 7).UnitName = "80"
        PipeData(10, 7).Factor = 14.312
        PipeData(10, 8).UnitName = "100"
        PipeData(10, 8).Factor = 13.938
        PipeData(10, 9).UnitName = "120"
        PipeData(10, 9).Factor = 13.562
        PipeData(10, 10).UnitName = "140"
        PipeData(10, 10).Factor = 13.124
        PipeData(10, 11).UnitName = "160"
        PipeData(10, 11).Factor = 12.812

        PipeData(11, 0).UnitName = "5S"
        PipeData(11, 0).Factor = 17.67
        PipeData(11, 1).UnitName = "10S"
        PipeData(11, 1).Factor = 17.624
        PipeData(11, 2).UnitName = "10"
        PipeData(11, 2).Factor = 17.5
        PipeData(11, 3).UnitName = "20"
        PipeData(11, 3).Factor = 17.376
        PipeData(11, 4).UnitName = "ST"
        PipeData(11, 4).Factor = 17.25
        PipeData(11, 5).UnitName = "30"
        PipeData(11, 5).Factor = 17.124
        PipeData(11, 6).UnitName = "XS"
        PipeData(11, 6).Factor = 17
        PipeData(11, 7).UnitName = "40"
        PipeData(11, 7).Factor = 16.876
        PipeData(11, 8).UnitName = "60"
        PipeData(11, 8).Factor = 16.5
        PipeData(11, 9).UnitName = "80"
        PipeData(11, 9).Factor = 16.124
        PipeData(11, 10).UnitName = "100"
        PipeData(11, 10).Factor = 15.688
        PipeData(11, 11).UnitName = "120"
        PipeData(11, 11).Factor = 15.25
        PipeData(11, 12).UnitName = "140"
        PipeData(11, 12).Factor = 14.876
        PipeData(11, 13).UnitName = "160"
        PipeData(11, 13).Factor = 14.438

        PipeData(12, 0).UnitName = "5S"
        PipeData(12, 0).Factor = 19.624
        PipeData(12, 1).UnitName = "10S"
        PipeData(12, 1).Factor = 19.564
        PipeData(12, 2).UnitName = "10"
        PipeData(12, 2).Factor = 19.5
        PipeData(12, 3).UnitName = "20, ST"
        PipeData(12, 3).Factor = 19.25
        PipeData(12, 4).UnitName = "30, XS"
        PipeData(12, 4).Factor = 19
        PipeData(12, 5).UnitName = "40"
        PipeData(12, 5).Factor = 18.812
        PipeData(12, 6).UnitName = "60"
        PipeData(12, 6).Factor = 18.376
        PipeData(12, 7).UnitName = "80"
        PipeData(12, 7).Factor = 17.938
        PipeData(12, 8).UnitName = "100"
        PipeData(12, 8).Factor = 17.438
        PipeData(12, 9).UnitName = "120"
        PipeData(12, 9).Factor = 17
        PipeData(12, 10).UnitName = "140"
        PipeData(12, 10).Factor = 16.5
        PipeData(12, 11).UnitName = "160"
        PipeData(12, 11).Factor = 16.062

        PipeData(13, 0).UnitName = "5S"
        PipeData(13, 0).Factor = 23.564
        PipeData(13, 1).UnitName = "10, 10S"
        PipeData(13, 1).Factor = 23.5
        PipeData(13, 2).UnitName = "20, ST"
        PipeData(13, 2).Factor = 23.25
        PipeData(13, 3).UnitName = "XS"
        PipeData(13, 3).Factor = 23
        PipeData(13, 4).UnitName = "30"
        PipeData(13, 4).Factor = 22.876
        PipeData(13, 5).UnitName = "40"
        PipeData(13, 5).Factor = 22.624
        PipeData(13, 6).UnitName = "60"
        PipeData(13, 6).Factor = 22.062
        PipeData(13, 7).UnitName = "80"
        PipeData(13, 7).Factor = 21.562
        PipeData(13, 8).UnitName = "100"
        PipeData(13, 8).Factor = 20.938
        PipeData(13, 9).UnitName = "120"
        PipeData(13, 9).Factor = 20.376
        PipeData(13, 10).UnitName = "140"
        PipeData(13, 10).Factor = 19.876
        PipeData(13, 11).UnitName = "160"
        PipeData(13, 11).Factor = 19.312

        'Fill pipe diameter and schedule database
        Rating150Schedules(0, 0) = 0.957
        ' Numbers go into the String array by implicit conversion. They are read back as numbers
        ' in the multiplication by 0.0254 and as text for TextBoxSch.
        Rating150Schedules(1, 0) = 1.5
        Rating150Schedules(2, 0) = 1.939
        Rating150Schedules(3, 0) = 3.068
        Rating150Schedules(4, 0) = 4.026
        Rating150Schedules(5, 0) = 6.065
        Rating150Schedules(6, 0) = 8.125
        Rating150Schedules(7, 0) = 10.25
        Rating150Schedules(8, 0) = 12.25
        Rating150Schedules(9, 0) = 13.5
        Rating150Schedules(10, 0) = 15.5
        Rating150Schedules(11, 0) = 17.5
        Rating150Schedules(12, 0) = 19.5
        Rating150Schedules(13, 0) = 23.25

        ' Column 1 names the schedule whose PipeData entry gives column 0. For example, row 6
        ' holds 8.125 in, which is the "20" entry of PipeData row 6, with schedule 20.
        Rating150Schedules(0, 1) = 80
        Rating150Schedules(1, 1) = 80
        Rating150Schedules(2, 1) = 80
        Rating150Schedules(3, 1) = 40
        Rating150Schedules(4, 1) = 40
        Rating150Schedules(5, 1) = 40
        Rating150Schedules(6, 1) = 20
        Rating150Schedules(7, 1) = 20
        Rating150Schedules(8, 1) = 20
        Rating150Schedules(9, 1) = 10
        Rating150Schedules(10, 1) = 10
        Rating150Schedules(11, 1) = 10
        Rating150Schedules(12, 1) = 10
        Rating150Schedules(13, 1) = 20

        ' The rows for 300#, 600# and 900# follow the same rule, and each column-0 value appears
        ' in the same PipeData row; for example, 600# row 4 is 3.826, the "80XS, 80S" entry.
        Rating300Schedules(0, 0) = 0.957
        Rating300Schedules(1, 0) = 1.5
        Rating300Schedules(2, 0) = 1.939
        Rating300Schedules(3, 0) = 3.068
        Rating300Schedules(4, 0) = 4.026
        Rating300Schedules(5, 0) = 6.065
        Rating300Schedules(6, 0) = 8.125
        Rating300Schedules(7, 0) = 10.136
        Rating300Schedules(8, 0) = 12.09
        Rating300Schedules(9, 0) = 13.25
        Rating300Schedules(10, 0) = 15
        Rating300Schedules(11, 0) = 17.124
        Rating300Schedules(12, 0) = 19
        Rating300Schedules(13, 0) = 22.876

        Rating300Schedules(0, 1) = 80
        Rating300Schedules(1, 1) = 80
        Rating300Schedules(2, 1) = 80
        Rating300Schedules(3, 1) = 40
        Rating300Schedules(4, 1) = 40
        Rating300Schedules(5, 1) = 40
        Rating300Schedules(6, 1) = 20
        Rating300Schedules(7, 1) = 30
        Rating300Schedules(8, 1) = 30
        Rating300Schedules(9, 1) = 30
        Rating300Schedules(10, 1) = 40
        Rating300Schedules(11, 1) = 30
        Rating300Schedules(12, 1) = 30
        Rating300Schedules(13, 1) = 30

        Rating600Schedules(0, 0) = 0.957
        Rating600Schedules(1, 0) = 1.5
        Rating600Schedules(2, 0) = 1.939
        Rating600Schedules(3, 0) = 3.068
        Rating600Schedules(4, 0) = 3.826
        Rating600Schedules(5, 0) = 5.761
        Rating600Schedules(6, 0) = 7.625
        Rating600Schedules(7, 0) = 9.75
        Rating600Schedules(8, 0) = 11.75
        Rating600Schedules(9, 0) = 12.5
        Rating600Schedules(10, 0) = 14.312
        Rating600Schedules(11, 0) = 16.124
        Rating600Schedules(12, 0) = 17.938
        Rating600Schedules(13, 0) = 21.562

        Rating600Schedules(0, 1) = 80
        Rating600Schedules(1, 1) = 80
        Rating600Schedules(2, 1) = 80
        Rating600Schedules(3, 1) = 40
        Rating600Schedules(4, 1) = 80
        Rating600Schedules(5, 1) = 80
        Rating600Schedules(6, 1) = 80
        Rating600Schedules(7, 1) = 60
        Rating600Schedules(8, 1) = 80
        Rating600Schedules(9, 1) = 80
        Rating600Schedules(10, 1) = 80
        Rating600Schedules(11, 1) = 80
        Rating600Schedules(12, 1) = 80
        Rating600Schedules(13, 1) = 80

        Rating900Schedules(0, 0) = 0.957
        Rating900Schedules(1, 0) = 1.5
        Rating900Schedules(2, 0) = 1.939
        Rating900Schedules(3, 0) = 2.9
        Rating900Schedules(4, 0) = 3.826
        Rating900Schedules(5, 0) = 5.501
        Rating900Schedules(6, 0) = 7.187
        Rating900Schedules(7, 0) = 9.062
        Rating900Schedules(8, 0) = 10.75
        Rating900Schedules(9, 0) = 11.812
        Rating900Schedules(10, 0) = 13.562
        Rating900Schedules(11, 0) = 16.124
        Rating900Schedules(12, 0) = 17.938
        Rating900Schedules(13, 0) = 21.562

        Rating900Schedules(0, 1) = 80
        Rating900Schedules(1, 1) = 80
        Rating900Schedules(2, 1) = 80
        Rating900Schedules(3, 1) = 80
        Rating900Schedules(4, 1) = 80
        Rating900Schedules(5, 1) = 120
        Rating900Schedules(6, 1) = 100
        Rating900Schedules(7, 1) = 100
        Rating900Schedules(8, 1) = 100
        Rating900Schedules(9, 1) = 100
        Rating900Schedules(10, 1) = 100
        Rating900Schedules(11, 1) = 80
        Rating900Schedules(12, 1) = 80
        Rating900Schedules(13, 1) = 80

        ' The order here has to match the PipeData rows above, because the list index becomes the
        ' table row.
        DString(0) = "1" & Chr(34)
        DString(1) = "1½" & Chr(34)
        DString(2) = "2" & Chr(34)
        DString(3) = "3" & Chr(34)
        DString(4) = "4" & Chr(34)
        DString(5) = "6" & Chr(34)
        DString(6) = "8" & Chr(34)
        DString(7) = "10" & Chr(34)
        DString(8) = "12" & Chr(34)
        DString(9) = "14" & Chr(34)
        DString(10) = "16" & Chr(34)
        DString(11) = "18" & Chr(34)
        DString(12) = "20" & Chr(34)
        DString(13) = "24" & Chr(34)

        Dim i As Integer

        ' Adding the labels in index order makes each ListBoxDn index equal to the row in
        ' PipeData, the rating tables and DString.
        For i = LBound(DString) To UBound(DString)
            ListBoxDn.Items.Add(DString(i))
        Next i

        'Rating pressure

        ListBoxRating.Items.Add("150#")
        ' These exact strings are matched in ListBoxRating_SelectedIndexChanged and
        ' ListBoxDn_SelectedIndexChanged, so a changed label has to be changed in all three
        ' places.
        ListBoxRating.Items.Add("300#")
        ListBoxRating.Items.Add("600#")
        ListBoxRating.Items.Add("900#")
    End Sub


    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' The guard also covers the Load phase, when this combo is filled before ListBoxRating has any
    ''' items.
    ''' </summary>
    Private Sub ComboBoxPat38_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPat38.SelectedIndexChanged
        ' Only the display unit changes here. The value is the one cached by the last rating
        ' choice, so nothing is shown while no rating is selected (N/A after a schedule pick).
        If ListBoxRating.SelectedIndex <> -1 Then UnitConversionHelpers.WritePressureOutput(TextBoxPat38, ComboBoxPat38, Pa38)
    End Sub

    ''' <summary>
    ''' The Pa93 combo keeps its own unit choice, separate from the Pa38 combo.
    ''' </summary>
    Private Sub ComboBoxPat93_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxPat93.SelectedIndexChanged
        If ListBoxRating.SelectedIndex <> -1 Then UnitConversionHelpers.WritePressureOutput(TextBoxPat93, ComboBoxPat93, Pa93)
    End Sub

    ''' <summary>
    ''' Runs on every rating change, including the deselection caused by
    ''' ListBoxSchedule_SelectedIndexChanged.
    ''' </summary>
    Private Sub ListBoxRating_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxRating.SelectedIndexChanged

        ' Refreshing the size first rebuilds the schedule list and writes the new rating's inner
        ' diameter, schedule and thickness. With no size picked, this call changes nothing.
        ListBoxDn_SelectedIndexChanged(sender, e)

        ' SelectedItem is Nothing once the rating is cleared, which falls into Case Else and exits
        ' before any pressure is shown, leaving Pa38 and Pa93 unchanged.
        Select Case ListBoxRating.SelectedItem
            Case "150#"
                ' The pair is cached so that a later unit change can redisplay it without running
                ' this Select Case again.
                Pa38 = 2066330
                Pa93 = 1893961
            Case "300#"
                Pa38 = 5203445
                Pa93 = 4755286
            Case "600#"
                Pa38 = 10305565
                Pa93 = 9409247
            Case "900#"
                Pa38 = 15407686
                Pa93 = 14063208
            Case Else
                Exit Sub
        End Select

        ' Each value goes to its own text box and combo, so the two outputs can be shown in
        ' different units.
        UnitConversionHelpers.ShowPressureValue(TextBoxPat38, ComboBoxPat38, Pa38)
        UnitConversionHelpers.ShowPressureValue(TextBoxPat93, ComboBoxPat93, Pa93)

        ' The inner diameter now comes from the rating table, so no schedule is left marked as
        ' chosen in the list.
        ListBoxSchedule.ClearSelected()
    End Sub


    ''' <summary>
    ''' A schedule pick takes the inner diameter straight from PipeData for the selected size and
    ''' list position, whatever rating was chosen before.
    ''' </summary>
    Private Sub ListBoxSchedule_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxSchedule.SelectedIndexChanged
        ' For example, 2" (row 2) with "40ST, 40S" (column 2) gives 2.067 × 0.0254 = 0.0525018 m.
        ' This only works because the list position equals the PipeData column.
        UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, PipeData(ListBoxDn.SelectedIndex, ListBoxSchedule.SelectedIndex).Factor * 0.0254, InnerDiameter)
        ' OuterDiameter is the one set by the last size pick. An outer diameter of 0.06 m with
        ' 0.0525018 m inside would give (0.06 − 0.0525018) / 2 = 0.0037491 m.
        UnitConversionHelpers.ShowScaledOrZero(TextBoxt, ComboBoxt, UnitConversionHelpers.DiameterUnits, (OuterDiameter - InnerDiameter) / 2, Thickness)

        ' A free schedule choice belongs to no rating, so the rating-only outputs are marked N/A.
        TextBoxPat38.Text = "N/A"
        TextBoxPat93.Text = "N/A"
        TextBoxSch.Text = "N/A"

        ' When a rating was selected, clearing it raises ListBoxRating_SelectedIndexChanged.
        ' Through ListBoxDn_SelectedIndexChanged, that clears and refills the schedule items,
        ' blanks the diameter boxes and zeroes InnerDiameter. The index is saved first so it can
        ' be restored afterwards.
        Dim ListBoxSi As Integer = ListBoxSchedule.SelectedIndex

        ListBoxRating.ClearSelected()
        ' Restoring the index raises this handler again, which recomputes the inner diameter and
        ' thickness that the size refresh blanked and writes N/A again. On that second pass no
        ' rating is selected, so clearing it changes nothing and the chain ends.
        ListBoxSchedule.SelectedIndex = ListBoxSi
    End Sub

    ''' <summary>
    ''' Builds the schedule list for the chosen size, then fills the rating-based inner diameter and
    ''' schedule when a rating is selected, then the outer diameter, and then the thickness if an
    ''' inner diameter exists. The rating handler also calls this directly.
    ''' </summary>
    Private Sub ListBoxDn_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ListBoxDn.SelectedIndexChanged

        If ListBoxDn.SelectedIndex <> -1 Then

            ' Outputs that came from a schedule pick belong to the old size. Zeroing InnerDiameter
            ' stops the thickness step at the end from using the old value when no rating refills
            ' it.
            If ListBoxSchedule.SelectedIndex <> -1 Then
                TextBoxDi.Text = ""
                TextBoxt.Text = ""
                InnerDiameter = 0
                TextBoxPat38.Text = ""
                TextBoxPat93.Text = ""
                TextBoxSch.Text = ""
            End If

            ' Clearing the items also drops any schedule selection, which is why
            ' ListBoxSchedule_SelectedIndexChanged saves its index before this can run.
            ListBoxSchedule.Items.Clear()

            ' The upper bound 13 equals PipeData's second dimension, so a wider table needs this
            ' bound changed too.
            For i As Integer = 0 To 13
                If PipeData(ListBoxDn.SelectedIndex, i).UnitName = "" Then
                    Continue For
                Else
                    ListBoxSchedule.Items.Add(PipeData(ListBoxDn.SelectedIndex, i).UnitName)
                End If
            Next

            ' With no rating selected none of these branches runs, and the inner diameter stays
            ' unset (0) until a schedule is picked.
            If ListBoxRating.SelectedItem = "150#" Then
                ' For example, 150# with 2" (row 2) reads 1.939 in, giving 1.939 × 0.0254 =
                ' 0.0492506 m, and schedule "80".
                UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, Rating150Schedules(ListBoxDn.SelectedIndex, 0) * 0.0254, InnerDiameter)
                TextBoxSch.Text = Rating150Schedules(ListBoxDn.SelectedIndex, 1)
            ElseIf ListBoxRating.SelectedItem = "300#" Then
                UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, Rating300Schedules(ListBoxDn.SelectedIndex, 0) * 0.0254, InnerDiameter)
                TextBoxSch.Text = Rating300Schedules(ListBoxDn.SelectedIndex, 1)
            ElseIf ListBoxRating.SelectedItem = "600#" Then
                UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, Rating600Schedules(ListBoxDn.SelectedIndex, 0) * 0.0254, InnerDiameter)
                TextBoxSch.Text = Rating600Schedules(ListBoxDn.SelectedIndex, 1)
            ElseIf ListBoxRating.SelectedItem = "900#" Then
                UnitConversionHelpers.ShowScaledOrZero(TextBoxDi, ComboBoxDi, UnitConversionHelpers.DiameterUnits, Rating900Schedules(ListBoxDn.SelectedIndex, 0) * 0.0254, InnerDiameter)
                TextBoxSch.Text = Rating900Schedules(ListBoxDn.SelectedIndex, 1)
            End If

            ' PipeSizes is read by the same size row, so its row order has to follow DString.
            UnitConversionHelpers.ShowScaledOrZero(TextBoxDe, ComboBoxDe, UnitConversionHelpers.DiameterUnits, UnitConversionHelpers.PipeSizes(ListBoxDn.SelectedIndex, 1), OuterDiameter)
            ' This has to come after both diameters above are set, since it is computed from them,
            ' and is skipped while the size has no inner diameter yet.
            If InnerDiameter <> 0 Then UnitConversionHelpers.ShowScaledOrZero(TextBoxt, ComboBoxt, UnitConversionHelpers.DiameterUnits, (OuterDiameter - InnerDiameter) / 2, Thickness)
        End If

    End Sub

    ''' <summary>
    ''' Only re-expresses OuterDiameter in the newly chosen unit. Unlike ComboBoxDi's handler, it
    ''' leaves the other combos alone.
    ''' </summary>
    Private Sub ComboBoxDe_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDe.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxDe, ComboBoxDe, sender, UnitConversionHelpers.DiameterUnits, OuterDiameter)
    End Sub

    ''' <summary>
    ''' The inner-diameter unit choice drives all three diameter combos, while the other two combos
    ''' only change their own field.
    ''' </summary>
    Private Sub ComboBoxDi_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxDi.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxDi, ComboBoxDi, sender, UnitConversionHelpers.DiameterUnits, InnerDiameter)

        ' The Count checks matter during Load, where ComboBoxDi is filled before the other two.
        ' Setting an index on a combo with no items would be out of range.
        If ComboBoxDe.Items.Count > 0 Then
            ' All three combos are filled from the same DiameterUnits list, so equal indexes mean
            ' equal units. This assignment raises the other combo's handler, which converts its
            ' own field.
            ComboBoxDe.SelectedIndex = ComboBoxDi.SelectedIndex
        End If
        If ComboBoxt.Items.Count > 0 Then
            ComboBoxt.SelectedIndex = ComboBoxDi.SelectedIndex
        End If
    End Sub

    ''' <summary>
    ''' Converts only Thickness. It also runs when ComboBoxDi's handler copies its index here,
    ''' keeping the thickness in the same unit as the inner diameter.
    ''' </summary>
    Private Sub ComboBoxt_SelectedIndexChanged(sender As Object, e As EventArgs) Handles ComboBoxt.SelectedIndexChanged
        UnitConversionHelpers.SyncFactorField(TextBoxt, ComboBoxt, sender, UnitConversionHelpers.DiameterUnits, Thickness)
    End Sub
End Class
