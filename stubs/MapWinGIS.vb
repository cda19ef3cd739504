' Stand-in for the MapWinGIS COM classes (Shapefile, Shape, Point and the enums the program names),
' which need COM and cannot be had here. Called members only; reading the .shp and .dbf files and the
' point-in-shape test are handed to NetTopologySuite.IO.Esri.Shapefile.
Namespace Global.MapWinGIS

    Public Enum tkCursorMode
        cmZoomIn
        cmZoomOut
        cmPan
        cmSelection
        cmNone
    End Enum

    Public Enum tkHJustification
        hjCenter
    End Enum

    Public Enum tkFillStipple
        fsDiagonalDownLeft
    End Enum

    Public Enum tkLineStipple
        lsDoubleSolidPlusDash
        lsTrainTracks
    End Enum

    Public Enum tkDrawReferenceList
        dlSpatiallyReferencedList
    End Enum

    Public Class Point
        Public x As Double
        Public y As Double
    End Class

    Public Class Shape
        Friend Geometry As NetTopologySuite.Geometries.Geometry

        Public Function Point(ByVal index As Integer) As Point
            Dim vertex As NetTopologySuite.Geometries.Coordinate = Geometry.Coordinates(index)
            Return New Point With {.x = vertex.X, .y = vertex.Y}
        End Function
    End Class

    Public Class Shapefile
        Friend Geometries As New List(Of NetTopologySuite.Geometries.Geometry)
        Private Rows As New List(Of Object())
        Private strFilename As String = ""

        ''' <summary>
        ''' Reads the shapes and their attribute rows; a file that cannot be read gives False and leaves
        ''' what was open before. Opening again replaces the contents.
        ''' </summary>
        Public Function Open(ByVal path As String) As Boolean
            Dim newGeometries As New List(Of NetTopologySuite.Geometries.Geometry)
            Dim newRows As New List(Of Object())
            Try
                Using reader = NetTopologySuite.IO.Esri.Shapefile.OpenRead(path)
                    While reader.Read()
                        newGeometries.Add(reader.Geometry)
                        newRows.Add(reader.Fields.GetValues())
                    End While
                End Using
            Catch
                Return False
            End Try
            Geometries = newGeometries
            Rows = newRows
            strFilename = path
            Return True
        End Function

        Public ReadOnly Property Filename As String
            Get
                Return strFilename
            End Get
        End Property

        Public ReadOnly Property NumShapes As Integer
            Get
                Return Geometries.Count
            End Get
        End Property

        ''' <summary>The attribute in column field (0-based) of the shape's row.</summary>
        Public Function CellValue(ByVal field As Integer, ByVal shape As Integer) As Object
            Return Rows(shape)(field)
        End Function

        Public Function Shape(ByVal index As Integer) As Shape
            Return New Shape With {.Geometry = Geometries(index)}
        End Function

        Public Function PointInShape(ByVal shape As Integer, ByVal x As Double, ByVal y As Double) As Boolean
            Dim target As NetTopologySuite.Geometries.Geometry = Geometries(shape)
            Return target.Intersects(target.Factory.CreatePoint(New NetTopologySuite.Geometries.Coordinate(x, y)))
        End Function
    End Class

End Namespace
