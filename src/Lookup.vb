''' <summary>
''' Global lookup tables that turn numeric codes from data records into display labels, plus a
''' colour table for map symbology and two small helpers. The fixed arrays are ready at load, but
''' arrSexRace, AgeRange, arrCommunityArea and intColors stay empty (Nothing or 0) until setAgeRace,
''' SetAgeRanges, SetCommunityAreas and SetupDomaincolors have run, so those must be called before
''' any lookup reads them. Lookups are plain array indexing by code, so a code past an array's upper
''' bound throws IndexOutOfRangeException.
''' </summary>
Module Lookup
    ''' <summary>
    ''' Holds 31 slots (0 to 30), indexed by the integer value of a MapColors member;
    ''' SetupDomaincolors fills 0 to 26, and 27 to 30 stay 0.
    ''' </summary>
    Public intColors(30) As UInteger
    ''' <summary>
    ''' Indexes 10 through 15 all read "Landmarks", so any of those six indexes gives the same layer
    ''' label.
    ''' </summary>
    Public ArrShapefiles() As String = {"State", "City Boundary", "Precincts", "Wards", "Hydro", "Streets", "Libraries", "Parks", "Forests", "School Grounds", "Landmarks", "Landmarks", "Landmarks", "Landmarks", "Landmarks", "Landmarks"}
    ''' <summary>
    ''' Zero-based, so the WeekDays enum below (Sunday = 1, Missing = 9) must have 1 subtracted to
    ''' index this array: Saturday 7 gives index 6, and Missing 9 gives index 8, "Missing".
    ''' </summary>
    Public arrWeekDays() As String = {"Sunday", "Monday", "Tuesday", "Wednesday", "Thursday", "Friday", "Saturday", "Unknown", "Missing"}
    'use DayOfWeek.Sunday,Monday, etc.
    Public arrMonths() As String = {"Janaury", "February", "March", "April", "May", "June", "July", "August", "September", "October", "November", "December"}
    Public arrWeapons() As String = {"Mystery", "Automatic", "Handgun (non-auto)", "Rifle(non-auto)", "Shotgun", "Firearm(type unknown", "Knife(sharp instrument)", "Club(blunt instrument)", "Arson", "Other Weapon", "Hand,fist,feet"}
    ''' <summary>
    ''' 401 slots, of which SetCommunityAreas fills only 0 to 77 and 99; every other index reads
    ''' Nothing.
    ''' </summary>
    Public arrCommunityArea(400) As String
    ''' <summary>
    ''' Codes 1 to 4 are categories, and 5 to 15 all read "Missing", so any code from 0 to 15
    ''' resolves without error.
    ''' </summary>
    Public arrRace() As String = {"Error", "White Non-Latino", "Black Non-Latino", "Latino", "Asian,Other", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing"}
    Public arrGender() As String = {"Unknonw", "Male", "Female", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing", "Missing"}
    Public arrSyndrome() As String = {"Error", "Street gang related", "Sexual assault", "Instrumental", "Spousal attack", "Child abuse", "Other fam,express", "Oth known,express", "Stranger,express", "Other", "Mystery"}
    ''' <summary>
    ''' Unlike most tables here, index 0 is a real category, not "Error".
    ''' </summary>
    Public arrDomestic() As String = {"Other relationship", "Man Kkills woman", "Woman kills man", "Homosexual couple-female", "Homosexual couple-male"}
    Public arrRelation() As String = {"Error", "Spouse", "Child/parent", "Other family", "Friends", "Acquaintances", "Rival gang", "Business/work", "Illegal business", "Other", "Stranger", "Mystery"}
    Public arrPlace() As String = {"Error", "Home", "Hotel", "Indoor", "Tavern", "Indoor public", "Vehicle", "Public transportation", "Street", "Outdoor,other"}
    Public arrORecord() As String = {"Error", "Record, Other", "Record, Violent", "error", "error", "error", "error", "error", "Not coded in '65", "Missing"}
    ''' <summary>
    ''' Sparse table filled by setAgeRace: codes 1 to 4 are male, 5 to 8 female, then 98, 99 and
    ''' 999; unassigned codes read Nothing.
    ''' </summary>
    Public arrSexRace(1000) As String
    ''' <summary>
    ''' Filled by SetAgeRanges; code n from 1 to 17 covers ages 5(n-1) to 5n-1, e.g. code 5 is 20 to
    ''' 24.
    ''' </summary>
    Public AgeRange(1001) As String
    ''' <summary>
    ''' Members take implicit values from 0 in declaration order (RedIntense 0, BlueWater 14,
    ''' WarningGrey 26), and that value is the intColors index.
    ''' </summary>
    Enum MapColors
        'COLORS REFERENCE FOR SYMBOLOGY WITH FLEXGRID 
        'VB Color code is very useful for Flexgrid
        'Always create a byte array to use the color code &H33CC00 in flexgrid
        'as bytRGB(0) = &H33, bytRGB(1) = &HCC, bytRGB(2) = &H00

        RedIntense
        RedLessIntense
        YellowLess
        GreenLess
        White
        Black
        GreyLight
        GreyDark
        RedLight
        RedDark
        GreenDark
        GreenLight
        YellowLight
        YellowDark
        BlueWater
        BlueLake
        GreyRoad
        GreyPath
        GreyCounty
        BlueDark
        BlueLight
        WarningRed
        WarningOrange
        WarningYellow
        WarningBlue
        WarningGreen
        WarningGrey

    End Enum
    ''' <summary>
    ''' Sunday through Saturday take 1 to 7; 8 has no member, and Missing is set to 9.
    ''' </summary>
    Enum WeekDays
        Sunday = 1
        Monday
        Tuesday
        Wednesday
        Thursday
        Friday
        Saturday
        Missing = 9
    End Enum
    ''' <summary>
    ''' Copies the red, green and blue bytes into the first three slots of the caller's array,
    ''' ignoring alpha; the array must already hold at least three elements.
    ''' </summary>
    Public Sub GetRGB(ByRef oColor As Color, ByRef intRGB() As Integer)
        intRGB(0) = oColor.R
        intRGB(1) = oColor.G
        intRGB(2) = oColor.B
    End Sub
    ''' <summary>
    ''' Picks which empty value CheckDBNull substitutes for a database null.
    ''' </summary>
    Enum enumObjectType
        StrType
        IntType
        DblType
    End Enum
    ''' <summary>
    ''' Returns the input unchanged unless it is DBNull, in which case it returns "", Integer 0 or
    ''' Double 0.0 for StrType, IntType or DblType. No conversion is done otherwise: a non-null 5
    ''' passed with StrType comes back as 5, and Nothing passes through because it is not DBNull.
    ''' The return type is Object.
    ''' </summary>
    Public Function CheckDBNull(ByVal obj As Object, Optional ByVal ObjectType As enumObjectType = enumObjectType.StrType)
        Dim ReturnObj As Object
        ReturnObj = obj
        If ObjectType = enumObjectType.StrType And IsDBNull(obj) = True Then
            ReturnObj = ""
        ElseIf ObjectType = enumObjectType.IntType And IsDBNull(obj) = True Then
            ReturnObj = 0
        ElseIf ObjectType = enumObjectType.DblType And IsDBNull(obj) = True Then
            ReturnObj = 0.0
        End If
        Return ReturnObj
    End Function
    ''' <summary>
    ''' Fills arrSexRace; codes 9 to 97 and every other unassigned code stay Nothing.
    ''' </summary>
    Public Sub setAgeRace()
        arrSexRace(0) = "Error"
        arrSexRace(1) = "Male-White"
        arrSexRace(2) = "Male-Black"
        arrSexRace(3) = "Male-Latino"
        arrSexRace(4) = "Male-Other"
        arrSexRace(5) = "Female-White"
        arrSexRace(6) = "Female-Black"
        arrSexRace(7) = "Female-Latino"
        arrSexRace(8) = "Female-Other"
        ' 98 and 99 carry sex with race unknown; 999 marks the whole field missing.
        arrSexRace(98) = "Male-unknown"
        arrSexRace(99) = "Female-unknown"
        arrSexRace(999) = "Missing"
    End Sub
    ''' <summary>
    ''' Fills AgeRange with eighteen age bands at codes 1 to 18.
    ''' </summary>
    Public Sub SetAgeRanges()
        AgeRange(0) = "error"
        AgeRange(1) = "Under 5 years"
        AgeRange(2) = "5 to 9 years"
        AgeRange(3) = "10 to 14 years"
        AgeRange(4) = "15 to 19 years"
        AgeRange(5) = "20 to 24 years"
        AgeRange(6) = "25 to 29 years"
        AgeRange(7) = "30 to 34 years"
        AgeRange(8) = "35 to 39 years"
        AgeRange(9) = "40 to 44 years"
        AgeRange(10) = "45 to 49 years"
        AgeRange(11) = "50 to 54 years"
        AgeRange(12) = "55 to 59 years"
        AgeRange(13) = "60 to 64 years"
        AgeRange(14) = "65 to 69 years"
        AgeRange(15) = "70 to 74 years"
        AgeRange(16) = "75 to 79 years"
        AgeRange(17) = "80 to 84 years"
        AgeRange(18) = "85 years and older"
        ' Code 99 is the missing marker, so codes 19 to 98 read Nothing.
        AgeRange(99) = "Missing"
    End Sub
    ''' <summary>
    ''' Fills arrCommunityArea with area names at codes 1 to 77.
    ''' </summary>
    Public Sub SetCommunityAreas()
        arrCommunityArea(0) = "Error"
        arrCommunityArea(1) = "Rogers Park"
        arrCommunityArea(2) = "West Ridge"
        arrCommunityArea(3) = "Uptown"
        arrCommunityArea(4) = "Lincoln Square"
        arrCommunityArea(5) = "North Center"
        arrCommunityArea(6) = "Lake View"
        arrCommunityArea(7) = "Lincoln Park "
        arrCommunityArea(8) = "Near North Side"
        arrCommunityArea(9) = "Edison Park"
        arrCommunityArea(10) = "Norwood Park"
        arrCommunityArea(11) = "Jefferson Park"
        arrCommunityArea(12) = "Forest Glen"
        arrCommunityArea(13) = "North Park"
        arrCommunityArea(14) = "Albany Park"
        arrCommunityArea(15) = "Portage Park"
        arrCommunityArea(16) = "Irving Park"
        arrCommunityArea(17) = "Dunning "
        arrCommunityArea(18) = "Montclare"
        arrCommunityArea(19) = "Belmont Cragin"
        arrCommunityArea(20) = "Hermosa"
        arrCommunityArea(21) = "Avondale"
        arrCommunityArea(22) = "Logan Square"
        arrCommunityArea(23) = "Humboldt Park"
        arrCommunityArea(24) = "West Town"
        arrCommunityArea(25) = "Austin"
        arrCommunityArea(26) = "West Garfield Park "
        arrCommunityArea(27) = "East Garfield Park "
        arrCommunityArea(28) = "Near West Side "
        arrCommunityArea(29) = "North Lawndale"
        arrCommunityArea(30) = "South Lawndale"
        arrCommunityArea(31) = "Lower West Side"
        arrCommunityArea(32) = "Loop"
        arrCommunityArea(33) = "Near South Side 163 "
        arrCommunityArea(34) = "Armour Square"
        arrCommunityArea(35) = "Douglas"
        arrCommunityArea(36) = "Oakland"
        arrCommunityArea(37) = "Fuller Park"
        arrCommunityArea(38) = "Grand Blvd"
        arrCommunityArea(39) = "Kenwood"
        arrCommunityArea(40) = "Washington Park"
        arrCommunityArea(41) = "Hyde Park"
        arrCommunityArea(42) = "Woodlawn"
        arrCommunityArea(43) = "South Shore"
        arrCommunityArea(44) = "Chatham"
        arrCommunityArea(45) = "Avalon Park"
        arrCommunityArea(46) = "South Chicago"
        arrCommunityArea(47) = "Burnside"
        arrCommunityArea(48) = "Calumet Heights"
        arrCommunityArea(49) = "Roseland"
        arrCommunityArea(50) = "Pullman"
        arrCommunityArea(51) = "South Deering"
        arrCommunityArea(52) = "East Side"
        arrCommunityArea(53) = "West Pullman"
        arrCommunityArea(54) = "Riverdale"
        arrCommunityArea(55) = "Hegewisch"
        arrCommunityArea(56) = "Garfield Ridge"
        arrCommunityArea(57) = "Archer Heights"
        arrCommunityArea(58) = "Brighton Park"
        arrCommunityArea(59) = "McKinley Park"
        arrCommunityArea(60) = "Bridgeport"
        arrCommunityArea(61) = "New City"
        arrCommunityArea(62) = "West Elston"
        arrCommunityArea(63) = "Gage Park"
        arrCommunityArea(64) = "Clearing"
        arrCommunityArea(65) = "West Lawn"
        arrCommunityArea(66) = "Chicago Lawn"
        arrCommunityArea(67) = "West Englewood"
        arrCommunityArea(68) = "Englewood"
        arrCommunityArea(69) = "Greater Grand Crossing "
        arrCommunityArea(70) = "Ashburn"
        arrCommunityArea(71) = "Ashburn Gresham"
        arrCommunityArea(72) = "Beverly"
        arrCommunityArea(73) = "Washington Heights"
        arrCommunityArea(74) = "Mount Greenwood"
        arrCommunityArea(75) = "Morgan Park"
        arrCommunityArea(76) = "OHare"
        arrCommunityArea(77) = "Edgewater"
        ' 99 is the missing marker; 78 to 98 and 100 to 400 stay Nothing.
        arrCommunityArea(99) = "Missing"

    End Sub
    Public Sub SetupDomaincolors()
        ' Each index here matches the MapColors member with the same position (0 RedIntense, 4
        ' White, 5 Black, 21 WarningRed to 26 WarningGrey), so reordering that enum breaks the
        ' colour lookup.
        intColors(0) = RGB(192, 51, 51)
        ' RGB packs red into the low byte, green into the middle byte and blue into the high byte:
        ' RGB(239, 129, 55) = 239 + 129*256 + 55*65536 = 3637743. That is the reverse of the
        ' &HRRGGBB order the enum comment uses for flexgrid.
        intColors(1) = RGB(239, 129, 55)
        intColors(2) = RGB(239, 233, 55)
        intColors(3) = RGB(94, 239, 55)
        ' Black packs to 0, the same as any slot this routine never assigns, so a 0 read from
        ' intColors cannot tell black from an unset slot.
        intColors(5) = RGB(0, 0, 0)
        intColors(15) = RGB(7, 174, 23)
        intColors(14) = RGB(192, 234, 252)
        intColors(10) = RGB(2, 119, 57)
        intColors(11) = RGB(192, 244, 198)
        intColors(18) = RGB(220, 223, 221)
        intColors(7) = RGB(78, 79, 78)
        intColors(6) = RGB(204, 204, 204)
        intColors(17) = RGB(207, 209, 208)
        intColors(16) = RGB(81, 82, 81)
        intColors(9) = RGB(153, 3, 52)
        intColors(8) = RGB(243, 128, 166)
        intColors(4) = RGB(255, 255, 255)
        intColors(13) = RGB(178, 183, 97)
        intColors(12) = RGB(244, 248, 187)
        intColors(19) = RGB(50, 50, 255)
        intColors(20) = RGB(0, 0, 255)
        ' The warning colours are assigned from 26 down to 21; only the index matters, not the
        ' order of the assignments.
        intColors(26) = RGB(153, 150, 150)
        intColors(25) = RGB(1, 164, 109)
        intColors(24) = RGB(50, 128, 192)
        intColors(23) = RGB(244, 215, 1)
        intColors(22) = RGB(255, 156, 42)
        intColors(21) = RGB(236, 62, 64)
    End Sub
End Module
