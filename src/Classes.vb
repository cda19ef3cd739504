''' <summary>
''' Groups plain data classes that carry a program's settings and records: historical events, query
''' filters, census tract coordinates, tornado rows and map display options. None of them has
''' methods or constructors. Every member is a public field, so any code holding an instance can
''' read or change it directly. Fields with initializers start at the values written here, and each
''' new instance gets its own copy of every initialized array. Fields without an initializer start
''' at the type default: 0, False or Nothing.
''' </summary>
Module Classes

    ''' <summary>
    ''' Holds a date split into separate Short parts, plus a weekday number and a text description;
    ''' nothing checks that the parts form a real date.
    ''' </summary>
    Public Class HistoricalEvent
        Public month As Short
        Public year As Short
        Public day As Short
        Public weekday As Short
        Public eventdesc As String
    End Class


    ''' <summary>
    ''' A new instance starts with a query covering years 1965 to 1966, months 1 to 12 and days 1 to
    ''' 31.
    ''' </summary>
    Public Class UserQuery
        Public SYNDROME As Short = 100
        Public YearStart As Integer = 1965
        Public YearEnd As Integer = 1966

        Public MonthStart As Integer = 1
        Public MonthEnd As Integer = 12
        Public DayStart As Integer = 1
        Public DayEnd As Integer = 31
        ''' <summary>
        ''' Starts as 0, because False converts to 0 in Visual Basic; storing True here would give
        ''' -1.
        ''' </summary>
        Public EventDay As Integer = False
        Public TimeStart As Integer = 0

        Public showNeighborhoodNames As Boolean = False
        ''' <summary>
        ''' Holds the string "0" by default, because the numeric literal 0 is converted to text when
        ''' assigned to a String.
        ''' </summary>
        Public State As String = 0
        ''' <summary>
        ''' The fatality and damage limits run from 0 to 1000 by default.
        ''' </summary>
        Public MinFatals As Integer = 0
        Public MaxFatals As Integer = 1000
        Public MinDamage As Integer = 0
        Public MaxDamage As Integer = 1000

        ''' <summary>
        ''' These start and end fields repeat the month and day defaults above (1 to 12, 1 to 31)
        ''' and add a time range of 0 to 24; nothing here keeps the two sets in step.
        ''' </summary>
        Public StartMonth As Integer = 1
        Public StartDay As Integer = 1
        Public StartTime As Integer = 0
        Public EndMonth As Integer = 12
        Public EndDay As Integer = 31
        Public EndTime As Integer = 24
        Public ShowCountyNames As Boolean = False
        Public ShowCountyPop As Boolean = True
        ''' <summary>
        ''' Twelve flags, all True by default; indexes run from 0 to 11.
        ''' </summary>
        Public MonthsToShow() As Boolean = {True, True, True, True, True, True, True, True, True, True, True, True}


        ''' <summary>
        ''' These totals have no initializer, so each new instance starts them at 0.
        ''' </summary>
        Public SumInjuries As Integer
        Public SumDeaths As Integer
        Public SumDamage As Integer
        Public SumTornados As Integer
        Public WidthFactor As Integer = 250
        Public LengthFactor As Integer = 250
        Public TornadoSizeFactor As Integer = 3
        Public ShowDateVis As Boolean = False


        ''' <summary>
        ''' Defaults to the column list "Year, Month, Day", and OrderByDesc defaults to "Desc".
        ''' </summary>
        Public OrderBy As String = "Year, Month, Day"
        Public OrderByDesc As String = "Desc"

        ''' <summary>
        ''' Both custom query strings start empty rather than Nothing, so they can be read as text
        ''' without a null check.
        ''' </summary>
        Public CustomUserQ1 As String = ""
        Public customUserQ2 As String = ""

        ''' <summary>
        ''' Starts at 0 because it has no initializer.
        ''' </summary>
        Public torType As Integer
    End Class
    ''' <summary>
    ''' Pairs one x/y coordinate, stored as Doubles, with its geocode text.
    ''' </summary>
    Public Class CensusTractCoord
        Public COORDX As Double
        Public COORDY As Double
        Public GEOCODE As String
    End Class
    Public Class FilterSettings
    End Class
    ''' <summary>
    ''' Each array is declared with upper bound 500, so each holds 501 elements with indexes 0 to
    ''' 500: two numeric arrays and one string array.
    ''' </summary>
    Public Class FactorList
        Public FactorA1(500) As Double
        Public FactorA2(500) As String
        Public FactorA3(500) As Double
    End Class
    ''' <summary>
    ''' One row of tornado data held in public fields. Only Year has an explicit initializer (0),
    ''' and every other numeric field also starts at 0. State, Time, the four St/Sp coordinates,
    ''' PathArea and FArea are Doubles, while the other numeric fields are Integers.
    ''' </summary>
    Public Class TornadoInstance
        Public Year As Integer = 0 ' YEAR
        Public Num As Integer ' NUMBER
        Public State As Double
        Public Month As Integer ' MONTH
        Public Day As Integer ' DATE
        Public TornadoDate As Date
        Public Time As Double
        Public Zone As Integer
        Public TorCount As Integer
        Public TorType As Integer ' INTENSITY
        Public Remarks As Integer
        Public NumberOfStates As Integer ' NUMBER
        Public StateTor As Integer
        Public SegmentNumber As Integer
        Public StLat As Double
        Public StLon As Double
        Public SpLat As Double
        Public SpLon As Double
        Public Length As Integer
        Public Ongd As Integer
        Public PathArea As Double
        Public FArea As Double
        Public Rotation As Integer
        Public Width As Integer
        Public Fatalities As Integer
        Public Injuries As Integer
        Public Damage As Integer

        Public FIPSFirstCounty As Integer ' FIPS2ND1ST1 Zone 1 County Number
        ''' <summary>
        ''' Together with FIPSFirstCounty, up to four county codes are stored, and any unused one
        ''' stays 0.
        ''' </summary>
        Public FIPSSecondCounty As Integer
        Public FIPSThirdCounty As Integer
        Public FipsFourthCounty As Integer
        Public FScale As Integer
        Public DPI As Integer
        Public Blank As Integer
        Public Code As Integer
    End Class
    ''' <summary>
    ''' Display options for the map: which layers are shown, per-layer handle numbers, colors,
    ''' opacities and sizes.
    ''' </summary>
    Public Class MapSettings
        Public ShowWards As Boolean = False
        Public ShowCensusBlocks As Boolean = False
        Public ShowRivers As Boolean = False
        Public ShowStreetNames As Boolean = False
        Public ShowPrecincts As Boolean = True
        Public ShowCongress As Boolean = False
        Public ShowCounties As Boolean = True

        ''' <summary>
        ''' Handle fields are mostly Integer, but the school district, CTA, street and landmark
        ''' handles are Short, so those can hold at most 32767.
        ''' </summary>
        Public hndCity As Integer
        Public hndCities As Integer
        Public hndCounties As Integer
        Public hndRoads As Integer
        Public hndWater As Integer
        Public hndSchoolDistricts As Short
        Public hndCTAStations As Short
        Public hndCTALines As Short
        Public hndStreets As Short
        Public hndCensusTract As Integer
        Public hndState As Integer
        Public hndPrecincts As Integer
        Public hndWards As Integer
        Public hndRivers As Integer
        Public hndLibraries As Integer
        Public hndParks As Integer
        Public hndBusinessDistrict As Integer
        Public hndForests As Integer
        Public hndNeighborhoods As Integer
        Public hndDraw As Integer
        Public hndDrawEvent As Integer
        Public hndLandmarks As Short
        Public hndCensusAggregate As Integer
        Public hndDrawTornado As Integer
        Public hndDrawTornadoPath As Integer
        Public hndDrawDamage As Integer
        Public hndDrawInjury As Integer
        Public hndDrawFatals As Integer
        Public hndEditLayer As Integer

        Public showDamage As Boolean = False
        Public ShowTornadoPaths As Boolean = False
        Public ShowTornado As Boolean = True
        Public ShowInjury As Boolean = False
        Public ShowDeath As Boolean = False


        ''' <summary>
        ''' Colors in this class are stored as three-element Integer arrays, and every default value
        ''' lies between 0 and 255.
        ''' </summary>
        Public MapColor() As Integer = {50, 50, 50}
        Public MapPopColor() As Integer = {100, 100, 100}
        Public MapColorWhite() As Integer = {0, 100, 0}
        Public MapColorBlack() As Integer = {100, 0, 0}
        Public MapColorOther() As Integer = {100, 100, 0}
        Public MapColorLatino() As Integer = {0, 100, 100}
        Public MapColorMissing() As Integer = {0, 20, 100}
        Public MapColorFemale() As Integer = {150, 0, 0}
        Public MapColorMale() As Integer = {0, 100, 150}

        Public MapCensusTractsColor() As Integer = {100, 100, 100}
        Public MapCityColor() As Integer = {100, 100, 100}
        Public MapPrecinctsColor() As Integer = {255, 255, 255}
        Public MapNeighborhoodsColor() As Integer = {100, 100, 100}
        Public MapForestColor() As Integer = {0, 120, 0}
        Public MapParkColor() As Integer = {0, 80, 0}
        Public MapWardColor() As Integer = {40, 40, 40}
        Public MapWaterColor() As Integer = {0, 0, 200}
        Public MapLibraryColor() As Integer = {20, 20, 20}
        Public MapSchoolDistrictColor() As Integer = {80, 80, 80}
        Public MapBusinessDistrictColor() As Integer = {34, 34, 34}

        Public MapStreetColor() As Integer = {90, 90, 90}
        Public MapCTALineColor() As Integer = {90, 90, 90}
        Public MapCTAStationColor() As Integer = {50, 50, 50}

        ''' <summary>
        ''' All opacities are Singles that default to 0.2.
        ''' </summary>
        Public MapOpacity As Single = 0.2
        Public MapPopOpacity As Single = 0.2
        Public MapCensusTractsOpacity As Single = 0.2
        Public MapCityOpacity As Single = 0.2
        Public MapPrecinctsOpacity As Single = 0.2
        Public MapNeighborhoodsOpacity As Single = 0.2
        Public MapForestOpacity As Single = 0.2
        Public MapParkOpacity As Single = 0.2
        Public MapWardOpacity As Single = 0.2
        Public MapWaterOpacity As Single = 0.2
        Public MapLibraryOpacity As Single = 0.2
        Public MapSchoolDistrictOpacity As Single = 0.2
        Public MapBusinessDistrictOpacity As Single = 0.2

        Public MapStreetOpacity As Single = 0.2
        Public MapCTALineOpacity As Single = 0.2
        Public MapCTAStationOpacity As Single = 0.2

        Public MapRiverColor() As Integer = {192, 234, 252}
        Public MapLakeColor() As Integer = {192, 234, 252}
        Public MapCountyColor() As Integer = {204, 204, 204}
        Public MapFAreaColor() As Integer = {255, 0, 0}
        ''' <summary>
        ''' Stored as a Short, so it cannot go above 32767.
        ''' </summary>
        Public BaseEventIntensity As Short = 100

        ''' <summary>
        ''' Thirteen month colors, numbered 0 through 12, each with its own three-value array.
        ''' </summary>
        Public Month0Color() As Integer = {255, 250, 205}
        Public Month1Color() As Integer = {238, 233, 191}
        Public Month2Color() As Integer = {139, 137, 112}
        Public Month3Color() As Integer = {255, 165, 0}
        Public Month4Color() As Integer = {255, 127, 0}
        Public Month5Color() As Integer = {250, 128, 114}
        Public Month6Color() As Integer = {255, 69, 0}
        Public Month7Color() As Integer = {255, 106, 106}
        Public Month8Color() As Integer = {255, 182, 193}
        Public Month9Color() As Integer = {135, 206, 235}
        Public Month10Color() As Integer = {106, 90, 205}
        Public Month11Color() As Integer = {0, 0, 139}
        Public Month12Color() As Integer = {112, 147, 219}

        ''' <summary>
        ''' Six flags, all True by default, with indexes 0 to 5.
        ''' </summary>
        Public ShowForces() As Boolean = {True, True, True, True, True, True}
        Public ShowFArea As Boolean = False

        ''' <summary>
        ''' Unlike the array colors above, these colors are single Integers with no initializer, so
        ''' each starts at 0.
        ''' </summary>
        Public RemarksColorNone As Integer
        Public RemarksColorLargeHail As Integer
        Public RemarksColorHeavyRain As Integer
        Public RemarksColorHailRain As Integer
        Public RemarksColorNoHailRain As Integer
        Public FatalsColor As Integer
        ''' <summary>
        ''' FatalsSize and DamageSize both default to 0.5.
        ''' </summary>
        Public FatalsSize As Double = 0.5
        Public DamageColor As Integer
        Public DamageSize As Double = 0.5
        Public FScaleColor As Integer
        ''' <summary>
        ''' The city, county and census tract population thresholds each default to 1000.
        ''' </summary>
        Public CityIntensity As Integer = 1000
        Public CountyIntensity As Integer = 1000
        Public CensusTractPopMin As Integer = 1000
        ''' <summary>
        ''' Default intensities rise from 5 for deaths to 10 for injuries and 20 for damage.
        ''' </summary>
        Public DeathIntensity As Integer = 5
        Public InjuryIntensity As Integer = 10
        Public DamageIntensity As Integer = 20
        ''' <summary>
        ''' Defaults to 1500; the unit is not stated here.
        ''' </summary>
        Public animRate As Integer = 1500
        Public ShowWidth As Boolean = False
        Public showLength As Boolean = False
    End Class
End Module
