Option Strict Off
Option Explicit On
Imports MapWinGIS
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Chicago Homicide Analysis Software - FINAL
    'Serves as the frontend to the CHA Software

    ' *******************************************************************
    '   Variable Declarations
    ' *******************************************************************

    'Required by the Windows Form Designer

    ' ***************************  MapWin  **********************************
    Public sfState As New MapWinGIS.Shapefile
    ''' <summary>
    ''' Each layer field gets its own empty Shapefile object when the form is built, so none is
    ''' Nothing even before a file is opened into it.
    ''' </summary>
    Public sfCity As New MapWinGIS.Shapefile
    Public sfPrecincts As New MapWinGIS.Shapefile
    Public sfWards As New MapWinGIS.Shapefile
    Public sfStreets As New MapWinGIS.Shapefile
    Public sfWater As New MapWinGIS.Shapefile
    Public sfRivers As New MapWinGIS.Shapefile
    Public sfCensusTracts As New MapWinGIS.Shapefile
    Public sfLibraries As New MapWinGIS.Shapefile
    Public sfParks As New MapWinGIS.Shapefile
    Public sfBusinessDistrict As New MapWinGIS.Shapefile
    Public sfForests As New MapWinGIS.Shapefile
    Public sfSchoolDistricts As New MapWinGIS.Shapefile
    Public sfCTAStations As New MapWinGIS.Shapefile
    Public sfCTALines As New MapWinGIS.Shapefile
    Public sfNeighborhoods As New MapWinGIS.Shapefile
    Public sfCensusAggregate As New MapWinGIS.Shapefile

    ' ***************************  Enumerated Types  **********************************

    ' ***************************  Integer Arrays  **********************************
    Public arrUsedblock(9999) As Integer
    ''' <summary>
    ''' These bounds match arrUsedblock: VB's upper bound 9999 gives 10,000 entries, indexes 0 to
    ''' 9999, and every Boolean starts False.
    ''' </summary>
    Public arrUsedBlockR(9999) As Boolean

    ' ***************************  Strings  *****************************************
    Public strFilePath As String = System.Windows.Forms.Application.StartupPath

    ' ***************************  Integers  **********************************************
    Public intNewTransparencyHandle As Integer = -1

    ' ***************************  Collections  *****************************************
    Private oHistoricalEvent As New Collection

    ' ***************************  Booleans  **********************************************
    Public bClusterByMonth As Boolean = False
    ''' <summary>
    ''' All six flags start False and stay so until code on the form sets them.
    ''' </summary>
    Public bClusterByYear As Boolean = False
    Public bAnimate As Boolean = False
    Public bKeepDrawing As Boolean = False
    Public bholdAnim As Boolean = False
    Public bSaveSequence As Boolean = False

    ' ***************************  Integers   *****************************************
    Public intCounter As Integer = 16

    ' ***************************  Data Sets  *****************************************
    Public ds As New DataSet
    ''' <summary>
    ''' The two DataSet objects are separate and start with no tables.
    ''' </summary>
    Public dsCoords As New DataSet

    ' ***************************  Current Row  ***************************************
    Public intRow As Integer = 0
    ''' <summary>
    ''' Declared As Object, so under Option Strict Off any arithmetic on it is late bound. It starts
    ''' as a boxed Integer 0.
    ''' </summary>
    Public intAnimCounter As Object = 0

    ' ***************************  Other Classes   ***********************************
    Private CensusLookup As New Classes.CensusTractCoord
    ''' <summary>
    ''' The VB Collection type counts its items from 1, not 0, and looks up string keys without
    ''' regard to case.
    ''' </summary>
    Private CensusLookupList As New Collection

    ' ***************************  Directory Information   ***********************************
    ' Joined by Path.Combine: under Mono, GDI+ saves images to the path as given, with no
    ' backslash mapping.
    Public strSequenceLocation As String = IO.Path.Combine(strFilePath, "exports")

    '************************************ Special Properties ********************************
    Public strTableName As String = "Victims2"

    ''' <summary>
    ''' Field initializers run in the order written, before the constructor body. strFilePath above
    ''' must stay ahead of strSequenceLocation: in the other order, Path.Combine would get Nothing
    ''' and throw.
    ''' </summary>
    Private MapPrefs As New Classes.MapSettings()
    '***********************************************************************'
    ' GLOBAL VARIABLES
    '***********************************************************************'
    ' Geographic location of the event
    Private gEventLong As Double = 0
    ''' <summary>
    ''' Zero is a real coordinate, so these values alone cannot tell an event that was never set
    ''' from one at 0,0.
    ''' </summary>
    Private gEventLat As Double = 0
    Private gEventArea As Integer = 0

    ''' <summary>
    ''' The field initializers above have already run when InitializeComponent is called, so the
    ''' shapefiles, data sets and collections exist while designer code runs.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        ' Components are released only on an explicit Dispose, when disposing is True. From the
        ' finalizer, managed objects may already be finalized, so they are left alone.
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        ' The base call runs whether disposing is True or False, so the form's own resources are
        ' freed on both paths.
        MyBase.Dispose(disposing)
    End Sub

End Class
