Option Strict On

Imports System.Data.OleDb
Imports System.Runtime.InteropServices
Imports MapWinGIS

<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    ''' <summary>
    ''' Declared WithEvents, so event handlers elsewhere in this partial class can attach to these
    ''' items with Handles clauses. Renaming or removing an item breaks every Handles clause that
    ''' names it.
    ''' </summary>
    Friend WithEvents TransparencyToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents StreetsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem11 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents NamesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem13 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacityToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WardsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacityToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CentralBusinessDistrictToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem2 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacityToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator4 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents ToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ParksToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents OpacityToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ForestsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem3 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents WaterToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem4 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripSeparator5 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents LibrariesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem5 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SchoolDistrictsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem7 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem9 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents TransparencyToolStripMenuItem6 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CTAStationsToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents CTALinesToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ShowToolStripMenuItem8 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ColorToolStripMenuItem10 As System.Windows.Forms.ToolStripMenuItem
    ''' <summary>
    ''' The button and check box are also declared WithEvents, so their Click and CheckedChanged
    ''' handlers can bind to them by name through Handles clauses.
    ''' </summary>
    Friend WithEvents Button16 As System.Windows.Forms.Button
    Friend WithEvents chkShowEventNbrs As System.Windows.Forms.CheckBox

    ''' <summary>
    ''' Holds one MapWinGIS Shapefile reference. Assigning a new shapefile replaces the old one in
    ''' this field, and the field stays Nothing until something assigns it.
    ''' </summary>
    Private myShapefile As MapWinGIS.Shapefile
    ''' <summary>
    ''' Public, so any code holding this form can read or overwrite the stored SQL text without
    ''' going through the form.
    ''' </summary>
    Public strSqlLast As String

    Private LDayofWeek As Lookup.WeekDays
    ''' <summary>
    ''' Declared As Object, so with Option Strict On each read into a typed variable needs an
    ''' explicit CInt or CType. A value of the wrong runtime type fails at that conversion, not at
    ''' compile time.
    ''' </summary>
    Private intlastcensusselection As Object

    ''' <summary>
    ''' Colors are kept as plain Integer values. With Option Strict On, passing one where another
    ''' numeric type is expected needs an explicit conversion.
    ''' </summary>
    Private RaceColorWhite As Integer
    Private RaceColorBlack As Integer
    Private RaceColorLatino As Integer
    Private RaceColorOther As Integer
    Private RaceColorMissing As Integer

    ''' <summary>
    ''' Uses the same Integer color storage as the race colors above, with the same
    ''' explicit-conversion rule under Option Strict On.
    ''' </summary>
    Private GenderColorFemale As Integer
    Private GenderColorMale As Integer
    Private GenderColorMissing As Integer

    ''' <summary>
    ''' Platform call to the Win32 BitBlt, which copies an nWidth by nHeight block of pixels from
    ''' (nXSrc, nYSrc) in the source device context to (nXDest, nYDest) in the destination. It
    ''' combines them by the raster-operation code in dwRop and returns False on failure rather than
    ''' throwing. Both handles must stay valid for the call, so an HDC taken from Graphics.GetHdc
    ''' must be released afterward with ReleaseHdc.
    ''' </summary>
    Private Declare Function BitBlt Lib "gdi32.dll" (hdcDest As IntPtr,
        nXDest As Integer, nYDest As Integer, nWidth As Integer,
        nHeight As Integer, hdcSrc As IntPtr, nXSrc As Integer,
        nYSrc As Integer, dwRop As Integer) As Boolean

    ''' <summary>
    ''' Public Integer fields start at 0 until assigned, so a zero month or year means the field has
    ''' not been set.
    ''' </summary>
    Public LastMonth As Integer
    Public LastYear As Integer

    ''' <summary>
    ''' Public counter that starts at 0 and is shared by any code that can reach the form.
    ''' </summary>
    Public intChunkCounter As Integer

    ''' <summary>
    ''' Two separate adapters, so filling through one leaves the other's commands untouched. Both
    ''' are Nothing until assigned, and calling Fill on an unassigned one throws
    ''' NullReferenceException.
    ''' </summary>
    Public da As OleDbDataAdapter
    Public daCoords As OleDbDataAdapter
    ''' <summary>
    ''' Starts at 0 until set.
    ''' </summary>
    Public maxrows As Integer



    ''' <summary>
    ''' Nothing until assigned, so members used through it need a prior assignment.
    ''' </summary>
    Private UserQ As Classes.UserQuery


End Class
