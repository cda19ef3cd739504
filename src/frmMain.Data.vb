' Loads the city map layers and turns the user's choices into a query that pulls homicide records
' and draws them. LoadData opens each shapefile under strFilePath\maps, reports any that fail,
' adds every one to AxMap1 and keeps the returned handles in MapPrefs. For a query, GetUserValues
' fills UserQ from the year boxes; getSelectedSQL then builds the SQL from UserQ, the month boxes,
' the checked filter tree and any clicked map point or area. Pulldata runs that SQL into ds and
' sets maxrows, and showSelected walks rows 0 to maxrows through ShowEvents. CleanMap resets the
' drawing layers and event tree between runs, and GetCoords writes census-tract points to a text
' file.
Option Strict Off
Option Explicit On
Imports MapWinGIS
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ' _____________________________________________________________________________________________________________________________________

    Private Sub LoadData()

        ' Slots 1 to 15 take the result of each Open below, one slot per map; the check loop reads
        ' exactly those slots, so adding a map needs a new slot, a matching Lookup.ArrShapefiles
        ' entry and a wider loop bound.
        Dim blnLoaded(19) As Boolean
        Dim intIter As Int16

        ' Boolean arrays already start as False; these lines make that starting state explicit
        ' before any Open runs.
        blnLoaded(0) = False
        blnLoaded(1) = False
        blnLoaded(2) = False
        blnLoaded(3) = False
        blnLoaded(4) = False
        blnLoaded(5) = False
        blnLoaded(6) = False
        blnLoaded(7) = False
        blnLoaded(8) = False
        blnLoaded(9) = False
        blnLoaded(10) = False
        blnLoaded(11) = False
        blnLoaded(12) = False
        blnLoaded(13) = False
        blnLoaded(14) = False
        blnLoaded(15) = False
        blnLoaded(16) = False
        blnLoaded(17) = False
        blnLoaded(18) = False
        blnLoaded(19) = False

        ' Each path is strFilePath plus a fixed file in the maps folder; Open returns False when
        ' the file cannot be read, and the loop below reports that slot.
        blnLoaded(1) = sfCity.Open(strFilePath + "\maps\CityBoundary_reprojected.shp")
        blnLoaded(2) = sfPrecincts.Open(strFilePath + "\maps\precincts_reprojected.shp")
        blnLoaded(3) = sfWards.Open(strFilePath + "\maps\wards_09202004_reprojected.shp")
        blnLoaded(4) = sfWater.Open(strFilePath + "\maps\hydro_reprojected.shp")
        blnLoaded(5) = sfStreets.Open(strFilePath + "\maps\major_streets_reprojected.shp")
        blnLoaded(6) = sfLibraries.Open(strFilePath + "\maps\DATA_ADMIN_LIBRARIES_reprojected.shp")
        blnLoaded(7) = sfParks.Open(strFilePath + "\maps\park_reprojected.shp")
        blnLoaded(8) = sfBusinessDistrict.Open(strFilePath + "\maps\CENTRAL_BUSINESS_DISTRICT_reprojected.shp")
        blnLoaded(9) = sfForests.Open(strFilePath + "\maps\forest_reprojected.shp")
        blnLoaded(10) = sfSchoolDistricts.Open(strFilePath + "\maps\School_Grounds_reprojected.shp")
        blnLoaded(11) = sfCTAStations.Open(strFilePath + "\maps\DATA_ADMIN_CTASTATION_reprojected.shp")
        blnLoaded(12) = sfCTALines.Open(strFilePath + "\maps\CTA_Line_reprojected.shp")
        blnLoaded(13) = sfNeighborhoods.Open(strFilePath + "\maps\Neighborhoods1978_reprojected.shp")
        blnLoaded(14) = sfCensusTracts.Open(strFilePath + "\maps\il031t1970.shp")
        ' Slots 14 and 15 both open into sfCensusTracts, so the tract layer added below and
        ' GetCoords work with whatever that object holds after the later Open.
        blnLoaded(15) = sfCensusTracts.Open(strFilePath + "\maps\trct1980.shp")

        ' A failed map only produces a message and loading carries on, so its layer is still added
        ' below. The number shown is the slot index, and the same index picks the name from
        ' Lookup.ArrShapefiles.
        For intIter = 1 To 15
            If blnLoaded(intIter) <> True Then
                MsgBox("Could not load map #" & intIter & " for " & Lookup.ArrShapefiles(intIter) & " expected at location: " & strFilePath)
            End If
        Next intIter

        ' AddLayer returns a handle that is stored in MapPrefs; CleanMap and other members refer
        ' to layers by these handles, so each hnd field must be set here before they run.
        MapPrefs.hndCity = Me.AxMap1.AddLayer(sfCity, True)
        ' Most layer names are a label followed by the shapefile's file name in brackets, so the
        ' user can see which file backs the layer.
        Me.AxMap1.LayerName(MapPrefs.hndCity) = "City Boundaries(" & sfCity.Filename & ")"

        MapPrefs.hndPrecincts = Me.AxMap1.AddLayer(sfPrecincts, True)
        Me.AxMap1.LayerName(MapPrefs.hndPrecincts) = "Precincts(" & sfPrecincts.Filename & ")"

        MapPrefs.hndWards = Me.AxMap1.AddLayer(sfWards, True)
        Me.AxMap1.LayerName(MapPrefs.hndWards) = "Wards(" & sfWards.Filename & ")"

        MapPrefs.hndCensusTract = Me.AxMap1.AddLayer(sfCensusTracts, True)
        Me.AxMap1.LayerName(MapPrefs.hndCensusTract) = "Census Tract (" & "(" & sfCensusTracts.Filename & ")"

        MapPrefs.hndLibraries = Me.AxMap1.AddLayer(sfLibraries, True)
        Me.AxMap1.LayerName(MapPrefs.hndLibraries) = "Libraries(" & sfLibraries.Filename & ")"

        MapPrefs.hndParks = Me.AxMap1.AddLayer(sfParks, True)
        Me.AxMap1.LayerName(MapPrefs.hndParks) = "Parks(" & sfParks.Filename & ")"

        MapPrefs.hndBusinessDistrict = AxMap1.AddLayer(sfBusinessDistrict, True)
        Me.AxMap1.LayerName(MapPrefs.hndBusinessDistrict) = "Central Business District"

        MapPrefs.hndForests = AxMap1.AddLayer(sfForests, True)
        Me.AxMap1.LayerName(MapPrefs.hndForests) = "Forests(" & sfForests.Filename & ")"

        MapPrefs.hndSchoolDistricts = AxMap1.AddLayer(sfSchoolDistricts, True)
        Me.AxMap1.LayerName(MapPrefs.hndSchoolDistricts) = "School Districts(" & sfSchoolDistricts.Filename & ")"

        MapPrefs.hndWater = AxMap1.AddLayer(sfWater, True)
        Me.AxMap1.LayerName(MapPrefs.hndWater) = "Water-Hydrology(" & sfWater.Filename & ")"

        MapPrefs.hndCTAStations = AxMap1.AddLayer(sfCTAStations, True)
        Me.AxMap1.LayerName(MapPrefs.hndCTAStations) = "CTA Train Stations(" & sfCTAStations.Filename & ")"

        MapPrefs.hndCTALines = AxMap1.AddLayer(sfCTALines, True)
        Me.AxMap1.LayerName(MapPrefs.hndCTALines) = "CTA Lines (" & sfCTALines.Filename & ")"

        MapPrefs.hndNeighborhoods = AxMap1.AddLayer(sfNeighborhoods, True)
        Me.AxMap1.LayerName(MapPrefs.hndNeighborhoods) = "Neighborhoods(" & sfNeighborhoods.Filename & ")"

        MapPrefs.hndStreets = AxMap1.AddLayer(sfStreets, True)
        Me.AxMap1.LayerName(MapPrefs.hndStreets) = "Streets"

        ' sfCensusAggregate is not opened in this method, so this layer shows whatever that
        ' shapefile object holds when LoadData runs.
        MapPrefs.hndCensusAggregate = AxMap1.AddLayer(sfCensusAggregate, True)
        AxMap1.LayerName(MapPrefs.hndCensusAggregate) = "Census Aggregate"

        ' The drawing list is created after all shapefile layers; its handle in MapPrefs.hndDraw
        ' is the one CleanMap clears and then replaces.
        MapPrefs.hndDraw = AxMap1.NewDrawing(tkDrawReferenceList.dlSpatiallyReferencedList)
        AxMap1.AddLayer(MapPrefs.hndDraw, True)

    End Sub

    ''' <summary>
    ''' Must run before getSelectedSQL, which reads UserQ. A new UserQuery is made on each call, so
    ''' years from an earlier query never carry over.
    ''' </summary>
    Private Sub GetUserValues()
        UserQ = New Classes.UserQuery 'Set variables based on user provided data
        ' Both years are required as whole numbers. If either is blank or not a number, UserQ
        ' keeps its defaults and only a warning is shown.
        Dim intYearStart, intYearEnd As Integer
        ' And, unlike AndAlso, runs both TryParse calls; only when both succeed are the years
        ' copied. Entries "1970" and "1975" give YearStart 1970 and YearEnd 1975.
        If Integer.TryParse(txtStartYear.Text, intYearStart) And Integer.TryParse(txtendYear.Text, intYearEnd) Then
            UserQ.YearStart = intYearStart
            UserQ.YearEnd = intYearEnd
        Else
            AnnounceWarning("Please supply both start and end year")
        End If
    End Sub

    ''' <summary>
    ''' Shared message helper; an empty string falls back to a general required-data message.
    ''' </summary>
    Private Sub AnnounceWarning(ByVal strMessage As String)
        'Annoudes data required
        If strMessage = "" Then
            strMessage = "You did not provide require data. Please review your entries."
        End If
        MsgBox(strMessage, MsgBoxStyle.Information, "Warning")
    End Sub

    ''' <summary>
    ''' Runs the given SQL against the Access file under strFilePath\data and fills ds under
    ''' strTableName; showSelected later relies on the maxrows value set here.
    ''' </summary>
    Private Sub Pulldata(ByVal sql As String)
        Dim MyConnection As System.Data.OleDb.OleDbConnection
        MyConnection = New System.Data.OleDb.OleDbConnection 'connection to data        
        Try
            ' GetHistoricalEvents runs first and inside the Try, so an exception from it also ends
            ' in the error message below.
            Call GetHistoricalEvents()

            ' The Jet 4.0 OLE DB provider reads the .mdb file directly from the program's data
            ' folder.
            MyConnection.ConnectionString = "Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & strFilePath & "\data\Chicago_Homicide.mdb"
            MyConnection.Open()
            ' Select the data we want to display and set up the table adaptor for the database
            'initiate the dataset
            ds.Clear()
            'fill the dataset using the adapter
            da = New System.Data.OleDb.OleDbDataAdapter(sql, MyConnection)
            ' ds is cleared first so rows from an earlier query do not mix with this result. After
            ' the fill, maxrows is the last row index: 25 rows give 24, and an empty result gives
            ' -1.
            da.Fill(ds, strTableName)
            'setup an end range of the data to get later
            maxrows = ds.Tables(strTableName).Rows.Count - 1

            MyConnection.Close()
        Catch
            ' The connection is closed on both paths; on failure the user sees a message and
            ' nothing is rethrown, so the caller cannot tell the query failed.
            MyConnection.Close()

            MsgBox("There was a problem running your query. Please make sure you have selected at least 1 state and one item to display. If the problem persists plesae make sure the tornado files are in the right directory (reinstall if neccesary). Thanks!")

        End Try

    End Sub
    ''' <summary>
    ''' Builds one SELECT whose conditions are each appended with " and", so the base clause with
    ''' the year range must come first. The result is also kept in strSqlLast.
    ''' </summary>
    Private Function getSelectedSQL() As String
        Dim SearchString As String = ""
        Dim SELFIEL As Int16 = 0
        Dim flgStart As Boolean = False
        Dim ELIM As Integer = 0
        Dim intMonthStart As Integer
        Dim intMonthEnd As Integer

        ' UserQ is created in GetUserValues, which must run before this. The years are whole
        ' numbers there, so they are placed into the SQL unquoted.
        If UserQ.YearStart.ToString.Trim() <> "" And UserQ.YearEnd.ToString.Trim() <> "" Then
            ' For YearStart 1970 and YearEnd 1975 this gives "Select * from " plus the table name
            ' plus " where INJYear >= 1970 and INJYear <= 1975".
            SearchString = "Select * from " & strTableName & " where INJYear >= " & UserQ.YearStart & " and INJYear <= " & UserQ.YearEnd
        Else
            MsgBox("You must specify a start and end year at minimum. Will run query with 1965-1996", MsgBoxStyle.Critical, "Error in search")
            SearchString = "Select * from " & strTableName & " where INJYear >= 1965 and INJyear < 1966"
        End If

        ' The month range is optional and added only when both boxes parse; 3 and 6 add " and
        ' INJMONTH >= 3 and INJMONTH <= 6".
        If Integer.TryParse(txtMonthStart.Text, intMonthStart) And Integer.TryParse(txtMonthEnd.Text, intMonthEnd) Then
            SearchString = SearchString & " and INJMONTH >= " & intMonthStart & " and INJMONTH <= " & intMonthEnd
        End If


        ELIM = 0

        ' Each top-level node of tvwFilter is one filter category, picked by position. When the
        ' category node itself is checked, the whole category is skipped and no condition is added
        ' for that field.
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip0
        End If

        ' Checked children form one bracketed OR group: the first opens " and (SYNDROME= value",
        ' each later one adds " or SYNDROME = value", and the bracket is closed after the loop.
        ' Two checked children whose names end in 1 and 4 give " and (SYNDROME= 1 or SYNDROME =
        ' 4)".
        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    ' Substring(4) drops the first four characters of the node Name and uses the
                    ' rest as the value, so these names need at least four characters or Substring
                    ' throws.
                    SearchString = SearchString & " and (SYNDROME= " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or SYNDROME = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip0:

        ' flgStart is reset before each category so that its first checked child opens a new
        ' bracketed group.
        flgStart = False
        ' Position 1 of the tree must be the DOMESTIC category, and the same holds for each later
        ' ELIM value; reordering tvwFilter's top nodes changes which field each check filters.
        ELIM = 1
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip1
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (DOMESTIC = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or DOMESTIC = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip1:


        flgStart = False
        ' Category 2 filters VICAGE, using the whole child Name as the value.
        ELIM = 2
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_vicage
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    ' VICAGE, OFN1AGE, SXRAC2 and WEAPON take the whole node Name with no prefix removed,
                    ' so these nodes must be named with the bare value itself.
                    SearchString = SearchString & " and (VICAGE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                    flgStart = True
                Else
                    SearchString = SearchString & " or VICAGE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_vicage:
        'gender
        flgStart = False

        ' Category 3 filters VICSEX with the four-character prefix removed from each child Name.
        ELIM = 3
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_vicsex
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (VICSEX = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or VICSEX = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_vicsex:
        ' race
        flgStart = False

        ' Category 4 filters VICRACE in the same prefixed form.
        ELIM = 4
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_vicrace
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (VICRACE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or VICRACE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"

skip_vicrace:
        flgStart = False
        ' Category 5 filters PRIORVIC in the same prefixed form.
        ELIM = 5
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_priorvic
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (PRIORVIC = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or PRIORVIC = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_priorvic:

        flgStart = False
        ' Category 6 filters OFN1AGE using the whole child Name, as for VICAGE.
        ELIM = 6
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_ofn1age
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (OFN1AGE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                    flgStart = True
                Else
                    SearchString = SearchString & " or OFN1AGE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_ofn1age:

        flgStart = False
        ' Categories 7 to 9 filter OFN1SEX, OFN1R and PRIOROF1, each with the prefix removed.
        ELIM = 7
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_ofn1sex
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (OFN1SEX = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or OFN1SEX = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_ofn1sex:

        flgStart = False
        ELIM = 8
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_ofn1race
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (OFN1R = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or OFN1R = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_ofn1race:

        flgStart = False
        ELIM = 9
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_priorofn1
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (PRIOROF1 = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or PRIOROF1 = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_priorofn1:


        flgStart = False
        ' Category 10 filters SXRAC2 using the whole child Name.
        ELIM = 10
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_sxrac2
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (SXRAC2 = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                    flgStart = True
                Else
                    SearchString = SearchString & " or SXRAC2  = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_sxrac2:


        flgStart = False
        ' Category 11 filters PLACE with the prefix removed from each child Name.
        ELIM = 11
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_place
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (PLACE = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                    flgStart = True
                Else
                    SearchString = SearchString & " or PLACE= " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name.Substring(4)
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_place:

        flgStart = False
        ' Category 12 filters WEAPON using the whole child Name.
        ELIM = 12
        If tvwFilter.Nodes.Item(ELIM).Checked = True Then
            GoTo skip_WEAPON
        End If

        For SELFIEL = 0 To tvwFilter.Nodes.Item(ELIM).Nodes.Count - 1
            If tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Checked = True Then
                If flgStart = False Then
                    SearchString = SearchString & " and (WEAPON = " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                    flgStart = True
                Else
                    SearchString = SearchString & " or WEAPON= " & tvwFilter.Nodes.Item(ELIM).Nodes.Item(SELFIEL).Name
                End If
            End If
        Next
        SearchString = SearchString & ")"
skip_WEAPON:
        ' A clicked point is applied only when both coordinates are non-zero. With gEventLong 10
        ' and gEventLat 20 this adds " and (XCOORD>10) and (YCOORD < 20)", keeping records on one
        ' side of the point on each axis.
        If gEventLong <> 0 And gEventLat <> 0 Then
            SearchString = SearchString & " and (" & "XCOORD>" & gEventLong & ") and (" & "YCOORD < " & gEventLat & ")"
        End If

        If gEventArea > 0 Then
            ' Areas above 77 are folded into 99 before filtering: gEventArea 80 becomes 99 and
            ' adds " and (COMAREA =99) ". The shared gEventArea itself is changed, not a copy.
            If gEventArea > 77 Then gEventArea = 99 ' if an over area was clicked, set to the general area
            SearchString = SearchString & " and (COMAREA =" & gEventArea & ") "
        End If

        ' Ordering by year and then month hands rows to ShowEvents oldest first when showSelected
        ' walks them.
        SearchString = SearchString & " ORDER BY INJYEAR ASC,INJMONTH ASC"

        ' Storing the text in strSqlLast keeps the last query available after this returns.
        strSqlLast = SearchString 'Making a string out of all records
        Return SearchString
    End Function

    ''' <summary>
    ''' Draws each row of the last Pulldata result by index, so Pulldata must have filled ds and set
    ''' maxrows first.
    ''' </summary>
    Private Sub showSelected(ByVal bWholepath As Boolean)

        Dim j As Integer
        ' Nothing is drawn when maxrows is below 0, that is after an empty result.
        For j = 0 To maxrows
            Call ShowEvents(j) 'Calling the showEvents subroutine based on shape values
        Next j
    End Sub

    ''' <summary>
    ''' Writes one line for each census-tract shape to coords3.txt under strFilePath: the x and y of
    ''' the shape's first point, then four characters from the shape's first attribute field.
    ''' </summary>
    Private Sub GetCoords()
        Dim fs As FileStream
        Dim i As Integer
        Dim sCoord As System.String
        Dim ptX, ptY As Double
        ' FileMode.Create replaces any existing file, so each run writes the export from the
        ' start, and the Seek to the end lands at position 0.
        fs = New FileStream(strFilePath & "\coords3.txt", FileMode.Create, FileAccess.Write)
        ' Using closes the writer and the file even when a value below makes Substring throw.
        Using strev As New StreamWriter(fs)
            strev.BaseStream.Seek(0, SeekOrigin.End)       'Finding the end of a text file
            For i = 0 To sfCensusTracts.NumShapes - 1
                ptX = sfCensusTracts.Shape(i).Point(0).x 'Getting eventlat and eventlong from existing shapefile
                ptY = sfCensusTracts.Shape(i).Point(0).y
                ' CellValue(0, i) reads field 0 of shape i. Substring(5, 4) needs a value at least
                ' 9 characters long; a 10-character value yields its 6th through 9th characters.
                sCoord = sfCensusTracts.CellValue(0, i)
                ' Each line is x,y,code; the doubles are turned into text in the current culture's
                ' number format.
                strev.WriteLine(ptX & "," & ptY & "," & sCoord.Substring(5, 4))
            Next
        End Using  'End of file
    End Sub
    ''' <summary>
    ''' Clears the event and city drawings, then creates new drawing lists and stores their handles
    ''' in MapPrefs so later drawing goes to them. After this, hndCity and hndPrecincts hold drawing
    ''' handles rather than the layer handles set by LoadData.
    ''' </summary>
    Private Sub CleanMap()
        AxMap1.ClearDrawing(MapPrefs.hndDraw)
        AxMap1.ClearDrawing(MapPrefs.hndCity)
        MapPrefs.hndPrecincts = AxMap1.NewDrawing(tkDrawReferenceList.dlSpatiallyReferencedList)
        MapPrefs.hndCity = AxMap1.NewDrawing(tkDrawReferenceList.dlSpatiallyReferencedList)
        MapPrefs.hndDrawEvent = AxMap1.NewDrawing(tkDrawReferenceList.dlSpatiallyReferencedList)
        MapPrefs.hndDraw = AxMap1.NewDrawing(tkDrawReferenceList.dlSpatiallyReferencedList)
        ' tvwEvents is emptied so the event list matches the cleared map before the next query is
        ' drawn.
        tvwEvents.Nodes.Clear()
    End Sub
    Private Sub SetVisSettings()
        ' Copies the trackbar position into MapPrefs.BaseEventIntensity, where the event drawing
        ' code reads it as the base colour.
        MapPrefs.BaseEventIntensity = trkEventBaseColor.Value  'Give user ability to set base color. When set to 0 then black. When set to 9 then red
    End Sub
End Class
