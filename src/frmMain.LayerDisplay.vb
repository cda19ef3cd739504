' Sets up the main form's map and recolors its layers through the AxMap1 control, using the layer
' handles and color arrays kept in MapPrefs. On load it calls LoadData, CleanMap, the layer and
' event color setup, then init, which fills the area dropdown and names the census tree nodes.
' Other routines place text labels at each shape's first point, shade census tracts by a numeric
' field measured against a threshold, and copy each layer's fill transparency back into MapPrefs.
' Each color array holds red, green and blue at indexes 0, 1 and 2, and these are passed to RGB in
' that order.
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form



    Public Sub init()

        ' Starts with an empty status line.
        Me.lblStatus.Text = ""

        SetCommunityAreas()
        ' The dropdown always begins with the "0 All Areas" entry and ends with "Unknown". The
        ' numbered entries go between them, so the number at the start of each entry matches its
        ' area index.
        HoodDropDown.DropDownItems.Add("0 All Areas")

        ' The bounds are fixed at 1 to 77, so SetCommunityAreas must fill arrCommunityArea at
        ' least through index 77, and index 0 is never read. For example, index 5 gives the entry
        ' "5 " followed by arrCommunityArea(5).
        For intI As Integer = 1 To 77
            HoodDropDown.DropDownItems.Add(intI & " " & arrCommunityArea(intI))
        Next
        HoodDropDown.DropDownItems.Add("Unknown")

        ' for choosing structured census factors
        SetAgeRanges()
        setAgeRace()

        ' Only root nodes are renamed. Each gets its own index as text, so node 3 is named "3".
        ' The loop starts at 1, so node 0 keeps its original name.
        Dim node As Integer
        For node = 1 To tvwCensusFactors.Nodes.Count - 1
            tvwCensusFactors.Nodes(node).Name = node
        Next node

    End Sub
    ''' <summary>
    ''' The order is fixed: data loading and map cleanup run first, then the layer colors, then the
    ''' event colors, and init runs last.
    ''' </summary>
    Private Sub frmMain_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        LoadData()
        CleanMap()
        SetAllColors()
        setAllEventColors()
        init()
    End Sub

    ''' <summary>
    ''' Converts the preference arrays into packed RGB values for map markers. Missing gender and
    ''' missing race both come from MapColorMissing, so they are always drawn in the same color.
    ''' </summary>
    Public Sub setAllEventColors()
        ' set colors for bullets on map
        RaceColorWhite = RGB(MapPrefs.MapColorWhite(0), MapPrefs.MapColorWhite(1), MapPrefs.MapColorWhite(2))
        RaceColorBlack = RGB(MapPrefs.MapColorBlack(0), MapPrefs.MapColorBlack(1), MapPrefs.MapColorBlack(2))
        RaceColorLatino = RGB(MapPrefs.MapColorLatino(0), MapPrefs.MapColorLatino(1), MapPrefs.MapColorLatino(2))
        RaceColorOther = RGB(MapPrefs.MapColorOther(0), MapPrefs.MapColorOther(1), MapPrefs.MapColorOther(2))
        RaceColorMissing = RGB(MapPrefs.MapColorMissing(0), MapPrefs.MapColorMissing(1), MapPrefs.MapColorMissing(2))

        GenderColorFemale = RGB(MapPrefs.MapColorFemale(0), MapPrefs.MapColorFemale(1), MapPrefs.MapColorFemale(2))
        GenderColorMale = RGB(MapPrefs.MapColorMale(0), MapPrefs.MapColorMale(1), MapPrefs.MapColorMale(2))
        GenderColorMissing = RGB(MapPrefs.MapColorMissing(0), MapPrefs.MapColorMissing(1), MapPrefs.MapColorMissing(2))
    End Sub
    'get current list of historical marker events
    Private Sub GetHistoricalEvents()
        ' The event is created as Object, so the field assignments below are late-bound. Each call
        ' appends one more fixed demo entry, so calling this twice adds a duplicate.
        Dim oCurrentEvent As Object = New Classes.HistoricalEvent()
        oCurrentEvent.day = 1
        oCurrentEvent.month = 1
        oCurrentEvent.year = 65
        oCurrentEvent.eventdesc = "Demo Event"
        oHistoricalEvent.Add(oCurrentEvent)
    End Sub
    ''' <summary>
    ''' Draws each neighborhood's name from field 2 at the first vertex of its shape, not at its
    ''' center, and uses a 45 value in AddLabelEx.
    ''' </summary>
    Private Sub ShowNeighborhoodNames()
        Dim intField As Integer
        Dim label As String
        Dim _Color As UInteger

        ' show communityArea Names
        _Color = RGB(255, 255, 255)
        ' Field 2 of the neighborhoods shapefile supplies the label text.
        intField = 2

        'Show name of community area'
        For intI As Integer = 0 To sfNeighborhoods.NumShapes - 1
            ' The cell is passed through CheckDBNull as a string before being used as a label.
            label = CheckDBNull(sfNeighborhoods.CellValue(intField, intI), enumObjectType.StrType)

            Dim xPnt, yPnt As Double
            xPnt = sfNeighborhoods.Shape(intI).Point(0).x
            yPnt = sfNeighborhoods.Shape(intI).Point(0).y
            ' The label scaling flag is taken from the menu check state on every pass. Unchecked
            ' gives False, and checked or indeterminate gives True.
            If NamesToolStripMenuItem3.CheckState Then
                AxMap1.set_LayerLabelsScale(MapPrefs.hndNeighborhoods, True)
            Else
                AxMap1.set_LayerLabelsScale(MapPrefs.hndNeighborhoods, False)
            End If


            AxMap1.AddLabelEx(MapPrefs.hndNeighborhoods, label, _Color, xPnt, yPnt, MapWinGIS.tkHJustification.hjCenter, 45)
            AxMap1.LayerFont(MapPrefs.hndNeighborhoods, "Arial", 10)
            ' Each channel becomes the inverse of the neighborhood line color, for example (200,
            ' 100, 0) becomes (55, 155, 255). It is set after the first AddLabelEx, so the first
            ' label is white and every later label uses the inverted color.
            _Color = RGB(Math.Abs(MapPrefs.MapNeighborhoodsColor(0) - 255), _
                            Math.Abs(MapPrefs.MapNeighborhoodsColor(1) - 255), _
                        Math.Abs(MapPrefs.MapNeighborhoodsColor(2) - 255))

        Next intI

    End Sub
    ''' <summary>
    ''' Adds a white label for every shape of the given layer at its first vertex, with label
    ''' collision turned on for that layer handle. Only the exact strType "street names" picks the
    ''' filtered branch, with 8-point text and menu-controlled scaling; any other value labels every
    ''' shape in 6-point text.
    ''' </summary>
    Private Sub ShowLayerInfo(ByVal shp As MapWinGIS.Shapefile, ByVal fieldnum As Short, ByVal intHandle As Integer, Optional ByVal strType As String = "none")
        Dim label As String
        Dim _Color As UInteger
        ' show labels
        _Color = RGB(255, 255, 255)

        AxMap1.set_UseLabelCollision(intHandle, True)

        'for street names only, filter to show only longer streets without all the tiny ones'
        If (strType = "street names") Then
            For intI As Integer = 0 To shp.NumShapes - 1
                ' Only shapes whose field 6 is above 500 get a label: a value of 750 is labeled,
                ' while exactly 500 is not. The comparison is late-bound on the cell value.
                If (shp.CellValue(6, intI) > 500) Then
                    label = shp.CellValue(fieldnum, intI)

                    Dim xPnt, yPnt As Double
                    xPnt = shp.Shape(intI).Point(0).x
                    yPnt = shp.Shape(intI).Point(0).y
                    ' CBool of the check state is False only when the item is unchecked.
                    AxMap1.set_LayerLabelsScale(intHandle, CBool(AdjustToolStripMenuItem.CheckState))
                    AxMap1.AddLabel(intHandle, label, _Color, xPnt, yPnt, MapWinGIS.tkHJustification.hjCenter)
                    AxMap1.LayerFont(intHandle, "Arial", 8)
                End If
            Next intI
        Else
            ' With no filter, every shape gets a label, so dense layers may rely on the collision
            ' setting to stay readable.
            For intI As Integer = 0 To shp.NumShapes - 1
                label = shp.CellValue(fieldnum, intI)

                Dim xPnt, yPnt As Double
                xPnt = shp.Shape(intI).Point(0).x
                yPnt = shp.Shape(intI).Point(0).y
                AxMap1.AddLabel(intHandle, label, _Color, xPnt, yPnt, MapWinGIS.tkHJustification.hjCenter)
                AxMap1.LayerFont(intHandle, "Arial", 6)

            Next intI
        End If
    End Sub

    ''' <summary>
    ''' Shades each census tract by field 9. Tracts above CensusTractPopMin are brightened by one
    ''' step per 250 people over the minimum, and the rest keep the plain MapPopColor.
    ''' </summary>
    Private Sub ShowCensusPop()
        Dim Population As Integer
        Dim decPercent As Short

        'color code population'
        Dim NewColor(2) As UInteger
        NewColor(0) = 0
        NewColor(1) = 0
        NewColor(2) = 0
        For intI As Integer = 0 To sfCensusTracts.NumShapes - 1
            Population = sfCensusTracts.CellValue(9, intI)

            If Population > MapPrefs.CensusTractPopMin Then
                ' Assigning the quotient to a Short rounds it. For example, a minimum of 1000 and
                ' a population of 3600 give 2600 / 250 = 10.4, which becomes 10, so a base of (50,
                ' 80, 120) becomes (60, 90, 130). RGB uses 255 for any channel that goes past it.
                decPercent = (Population - MapPrefs.CensusTractPopMin) / 250

                ' More than 255 steps (over about 64,000 people above the minimum) turns the tract
                ' white.
                If decPercent > 255 Then
                    NewColor(0) = 255
                    NewColor(1) = 255
                    NewColor(2) = 255
                ElseIf decPercent >= 0 Then
                    NewColor(0) = Math.Abs(MapPrefs.MapPopColor(0) + decPercent)
                    NewColor(1) = Math.Abs(MapPrefs.MapPopColor(1) + decPercent)
                    NewColor(2) = Math.Abs(MapPrefs.MapPopColor(2) + decPercent)
                End If

            Else
                NewColor(0) = MapPrefs.MapPopColor(0)
                NewColor(1) = MapPrefs.MapPopColor(1)
                NewColor(2) = MapPrefs.MapPopColor(2)
            End If

            ' Fill and outline get the same color, so tract borders blend into the shading.
            AxMap1.set_ShapeFillColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
            AxMap1.set_ShapeLineColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
        Next
    End Sub

    ''' <summary>
    ''' Shades each tract by field intField + 1 against intThreashold, one step per 100 above it,
    ''' and sets the fill transparency for each shape. The inner Try skips any tract that fails and
    ''' moves on to the next one, while the outer Try ends the whole pass quietly.
    ''' </summary>
    Private Sub ShowCensusFactor(ByVal intField As Integer, ByVal intThreashold As Integer, Optional ByVal intDivisor As Integer = 250)
        Dim Value As Integer
        Dim decPercent As Short
        Dim NewColor() As UInteger
        Dim decFillTransparancy As Single
        Try

            'color code population'
            ReDim NewColor(2)
            NewColor(0) = 0
            NewColor(1) = 0
            NewColor(2) = 0

            ' The legend shows the threshold times 100 as the upper mark and the raw threshold as
            ' the base. A threshold of 20 gives "> 2000" and "< 20".
            lblLegendMax.Text = "> " & intThreashold * 100
            lblLegendBase.Text = "< " & intThreashold

            For intI As Integer = 0 To sfCensusTracts.NumShapes - 1
                Try
                    ' Field numbers are offset by one, so callers pass the index before the wanted
                    ' column.
                    Value = CheckDBNull(sfCensusTracts.CellValue(intField + 1, intI), enumObjectType.IntType)
                    If Value > intThreashold Then
                        ' The value is rounded into a Short. For example, a threshold of 200 and a
                        ' value of 730 give 5.3, which becomes 5, so each channel of MapPopColor
                        ' rises by 5.
                        decPercent = (Value - intThreashold) / 100

                        If decPercent > 255 Then
                            NewColor(0) = 255
                            NewColor(1) = 255
                            NewColor(2) = 255
                            decFillTransparancy = 1
                        ElseIf decPercent >= 0 Then
                            NewColor(0) = Math.Abs(MapPrefs.MapPopColor(0) + decPercent)
                            NewColor(1) = Math.Abs(MapPrefs.MapPopColor(1) + decPercent)
                            NewColor(2) = Math.Abs(MapPrefs.MapPopColor(2) + decPercent)
                            ' Transparency grows a tenth per step. At 5 steps it is 0.5, and from 10
                            ' steps (1000 above the threshold) it stays at 1, the same value capped
                            ' tracts get.
                            decFillTransparancy = Math.Min(decPercent / 10, 1)
                        End If

                    Else
                        ' At or below the threshold the tract is drawn near-black at transparency
                        ' 0.1, whatever MapPopColor is.
                        NewColor(0) = 10
                        NewColor(1) = 10
                        NewColor(2) = 10
                        decFillTransparancy = 0.1
                    End If

                    ' Point, fill and line colors are set together, and fill drawing is switched
                    ' on for each shape, so the transparency set next takes effect.
                    AxMap1.set_ShapePointColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
                    AxMap1.set_ShapeFillColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
                    AxMap1.set_ShapeLineColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
                    AxMap1.set_ShapeDrawFill(MapPrefs.hndCensusTract, intI, True)
                    AxMap1.set_ShapeFillTransparency(MapPrefs.hndCensusTract, intI, decFillTransparancy)
                Catch
                End Try
            Next
        Catch
        End Try
    End Sub

    ''' <summary>
    ''' Works like ShowCensusPop but reads field 2, and tracts at or below the minimum become
    ''' near-black (10, 10, 10) instead of the base color.
    ''' </summary>
    Private Sub ShowCensusPop2()
        Dim Population As Integer
        Dim decPercent As Short
        Dim NewColor() As UInteger

        'color code population'
        ReDim NewColor(2)
        NewColor(0) = 0
        NewColor(1) = 0
        NewColor(2) = 0
        ' Each tract is divided into steps of 250 people above CensusTractPopMin, the same way as
        ' in ShowCensusPop.
        For intI As Integer = 0 To sfCensusTracts.NumShapes - 1
            Population = sfCensusTracts.CellValue(2, intI)

            If Population > MapPrefs.CensusTractPopMin Then
                decPercent = (Population - MapPrefs.CensusTractPopMin) / 250

                If decPercent > 255 Then
                    NewColor(0) = 255
                    NewColor(1) = 255
                    NewColor(2) = 255
                ElseIf decPercent >= 0 Then
                    NewColor(0) = Math.Abs(MapPrefs.MapPopColor(0) + decPercent)
                    NewColor(1) = Math.Abs(MapPrefs.MapPopColor(1) + decPercent)
                    NewColor(2) = Math.Abs(MapPrefs.MapPopColor(2) + decPercent)
                End If

            Else
                NewColor(0) = 10
                NewColor(1) = 10
                NewColor(2) = 10
            End If

            AxMap1.set_ShapeLineColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
            AxMap1.set_ShapeFillColor(MapPrefs.hndCensusTract, intI, RGB(NewColor(0), NewColor(1), NewColor(2)))
        Next
    End Sub

    ''' <summary>
    ''' Applies the MapPrefs colors to each layer as a whole: line and point colors, fill color for
    ''' area layers, and stipple patterns. The final block then sets black fills for five layers.
    ''' </summary>
    Private Sub SetAllColors()
        Dim intColor As Integer

        'Set shapefile border colors and transparancy level
        intColor = RGB(MapPrefs.MapColor(0), MapPrefs.MapColor(1), MapPrefs.MapColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndCity, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndCity, intColor)


        intColor = RGB(MapPrefs.MapPrecinctsColor(0), MapPrefs.MapPrecinctsColor(1), MapPrefs.MapPrecinctsColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndPrecincts, intColor)

        intColor = RGB(MapPrefs.MapForestColor(0), MapPrefs.MapForestColor(1), MapPrefs.MapForestColor(2))
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndForests, intColor)
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndForests, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndForests, intColor)

        intColor = RGB(MapPrefs.MapWardColor(0), MapPrefs.MapWardColor(1), MapPrefs.MapWardColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndWards, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndWards, intColor)

        intColor = RGB(MapPrefs.MapParkColor(0), MapPrefs.MapParkColor(1), MapPrefs.MapParkColor(2))
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndParks, intColor)
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndParks, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndParks, intColor)

        intColor = RGB(MapPrefs.MapBusinessDistrictColor(0), MapPrefs.MapBusinessDistrictColor(1), MapPrefs.MapBusinessDistrictColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndBusinessDistrict, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndBusinessDistrict, intColor)

        intColor = RGB(MapPrefs.MapLibraryColor(0), MapPrefs.MapLibraryColor(1), MapPrefs.MapLibraryColor(2))
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndLibraries, intColor)
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndLibraries, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndLibraries, intColor)
        ' This call sets a diagonal stipple on the school districts layer, even though it sits in
        ' the library block; the school district block below sets the same pattern again.
        AxMap1.set_ShapeLayerFillStipple(MapPrefs.hndSchoolDistricts, MapWinGIS.tkFillStipple.fsDiagonalDownLeft)

        intColor = RGB(MapPrefs.MapSchoolDistrictColor(0), MapPrefs.MapSchoolDistrictColor(1), MapPrefs.MapSchoolDistrictColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndSchoolDistricts, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndSchoolDistricts, intColor)
        AxMap1.set_ShapeLayerFillStipple(MapPrefs.hndSchoolDistricts, MapWinGIS.tkFillStipple.fsDiagonalDownLeft)

        intColor = RGB(MapPrefs.MapWaterColor(0), MapPrefs.MapWaterColor(1), MapPrefs.MapWaterColor(2))
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndWater, intColor)
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndWater, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndWater, intColor)


        intColor = RGB(MapPrefs.MapNeighborhoodsColor(0), MapPrefs.MapNeighborhoodsColor(1), MapPrefs.MapNeighborhoodsColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndNeighborhoods, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndNeighborhoods, intColor)


        intColor = RGB(MapPrefs.MapStreetColor(0), MapPrefs.MapStreetColor(1), MapPrefs.MapStreetColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndStreets, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndStreets, intColor)
        ' The streets layer uses a double-solid-plus-dash line pattern, and the transit lines
        ' below use a train-track pattern.
        AxMap1.set_ShapeLayerLineStipple(MapPrefs.hndStreets, MapWinGIS.tkLineStipple.lsDoubleSolidPlusDash)

        intColor = RGB(MapPrefs.MapCTALineColor(0), MapPrefs.MapCTALineColor(1), MapPrefs.MapCTALineColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndCTALines, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndCTALines, intColor)
        AxMap1.set_ShapeLayerLineStipple(MapPrefs.hndCTALines, MapWinGIS.tkLineStipple.lsTrainTracks)

        intColor = RGB(MapPrefs.MapStreetColor(0), MapPrefs.MapStreetColor(1), MapPrefs.MapStreetColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndStreets, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndStreets, intColor)
        AxMap1.set_ShapeLayerLineStipple(MapPrefs.hndStreets, MapWinGIS.tkLineStipple.lsDoubleSolidPlusDash)

        intColor = RGB(MapPrefs.MapCensusTractsColor(0), MapPrefs.MapCensusTractsColor(1), MapPrefs.MapCensusTractsColor(2))
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndCensusTract, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndCensusTract, intColor)
        ' Census tracts start at a layer-wide fill transparency of 0.2. ShowCensusFactor later
        ' overrides this for individual shapes.
        AxMap1.set_ShapeLayerFillTransparency(MapPrefs.hndCensusTract, 0.2)

        ' The aggregate census layer takes the census tract color but a different transparency of
        ' 0.3.
        intColor = RGB(MapPrefs.MapCensusTractsColor(0), MapPrefs.MapCensusTractsColor(1), MapPrefs.MapCensusTractsColor(2))
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndCensusAggregate, intColor)
        AxMap1.set_ShapeLayerLineColor(MapPrefs.hndCensusAggregate, intColor)
        AxMap1.set_ShapeLayerPointColor(MapPrefs.hndCensusAggregate, intColor)
        AxMap1.set_ShapeLayerFillTransparency(MapPrefs.hndCensusAggregate, 0.3)


        ' This runs last, so the city, neighborhoods, school districts, wards and census tracts
        ' layers end up with a black fill.
        intColor = RGB(0, 0, 0)
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndCity, intColor)
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndNeighborhoods, intColor)
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndSchoolDistricts, intColor)
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndWards, intColor)
        AxMap1.set_ShapeLayerFillColor(MapPrefs.hndCensusTract, intColor)

    End Sub

    ''' <summary>
    ''' Reads the current fill transparency of each layer from the map and stores it in the matching
    ''' MapPrefs opacity field, unchanged. The census aggregate layer is not included.
    ''' </summary>
    Private Sub SetAllTransParency()

        With MapPrefs

            .MapCensusTractsOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndCensusTract)
            .MapBusinessDistrictOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndBusinessDistrict)
            .MapCityOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndCity)
            .MapCTALineOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndCTALines)
            .MapCTAStationOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndCTAStations)
            .MapForestOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndForests)
            .MapLibraryOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndLibraries)
            .MapNeighborhoodsOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndNeighborhoods)
            .MapParkOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndParks)
            .MapPrecinctsOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndPrecincts)
            .MapSchoolDistrictOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndSchoolDistricts)
            .MapStreetOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndStreets)
            .MapWardOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndWards)
            .MapWaterOpacity = AxMap1.get_ShapeLayerFillTransparency(.hndWater)

        End With
    End Sub

End Class
