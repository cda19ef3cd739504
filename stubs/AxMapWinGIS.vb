' Stand-in for the MapWinGIS ActiveX map control (AxMapWinGIS.AxMap), which needs COM and cannot be
' had here. It is not a renderer: it keeps what the program tells it about its layers and drawing lists
' and paints that plainly, so the map jobs can be used and seen. Called members only.
Namespace Global.AxMapWinGIS

    Public Class _DMapEvents_MouseMoveEvent
        Public x As Integer
        Public y As Integer
    End Class

    Public Class _DMapEvents_SelectBoxDragEvent
        Public left As Integer
        Public top As Integer
        Public right As Integer
        Public bottom As Integer
    End Class

    Public Class _DMapEvents_SelectBoxFinalEvent
        Inherits _DMapEvents_SelectBoxDragEvent
    End Class

    Friend Class MapCircle
        Public x As Double
        Public y As Double
        Public Radius As Double
        Public Color As UInteger
        Public Fill As Boolean
    End Class

    Friend Class MapLabel
        Public Text As String
        Public Color As UInteger
        Public x As Double
        Public y As Double
    End Class

    ''' <summary>
    ''' What the map keeps under one handle: a layer (Obj is what AddLayer was given) or a drawing list.
    ''' Layers and drawing lists share one handle space, so any handle takes colours, circles and labels.
    ''' </summary>
    Friend Class MapItem
        Public Obj As Object
        Public Name As String = ""
        Public Visible As Boolean
        Public FillColor As UInteger = CUInt(RGB(200, 200, 200))
        Public LineColor As UInteger
        Public PointColor As UInteger
        Public FillTransparency As Single = 1
        Public ShapeFillColor As New Dictionary(Of Integer, UInteger)
        Public ShapeLineColor As New Dictionary(Of Integer, UInteger)
        Public ShapePointColor As New Dictionary(Of Integer, UInteger)
        Public ShapeDrawFill As New Dictionary(Of Integer, Boolean)
        Public ShapeFillTransparency As New Dictionary(Of Integer, Single)
        Public Circles As New List(Of MapCircle)
        Public Labels As New List(Of MapLabel)
        Public FontName As String = "Arial"
        Public FontSize As Single = 8
    End Class

    ''' <summary>
    ''' VB gives the properties LayerName and LayerVisible the accessors get_ and set_, so the program's
    ''' calls of both forms meet only while these methods sit on a base class and AxMap shadows them.
    ''' </summary>
    Public Class AxMapBase
        Inherits Control

        Friend Items As New List(Of MapItem)

        ''' <summary>The item under a handle; an unknown handle gets a throwaway item.</summary>
        Friend Function Item(ByVal handle As Integer) As MapItem
            If handle >= 0 AndAlso handle < Items.Count Then Return Items(handle)
            Return New MapItem
        End Function

        Public Function get_LayerName(ByVal handle As Integer) As String
            Return Item(handle).Name
        End Function

        Public Sub set_LayerName(ByVal handle As Integer, ByVal name As String)
            Item(handle).Name = name
        End Sub

        Public Function get_LayerVisible(ByVal handle As Integer) As Boolean
            Return Item(handle).Visible
        End Function

        Public Sub set_LayerVisible(ByVal handle As Integer, ByVal visible As Boolean)
            Item(handle).Visible = visible
            Invalidate()
        End Sub
    End Class

    Public Class AxMap
        Inherits AxMapBase
        Implements System.ComponentModel.ISupportInitialize

        Public Event MouseMoveEvent(ByVal sender As Object, ByVal e As _DMapEvents_MouseMoveEvent)
        Public Event SelectBoxDrag(ByVal sender As Object, ByVal e As _DMapEvents_SelectBoxDragEvent)
        Public Event SelectBoxFinal(ByVal sender As Object, ByVal e As _DMapEvents_SelectBoxFinalEvent)

        ''' <summary>The ActiveX state blob; the stand-in has none and ignores it.</summary>
        Public OcxState As AxHost.State
        Public CursorMode As MapWinGIS.tkCursorMode = MapWinGIS.tkCursorMode.cmNone
        ''' <summary>
        ''' SendMouseDown and SendMouseUp are only stored here. This stub declares no MouseDownEvent
        ''' or MouseUpEvent, which MapWinGIS raises when these flags are True.
        ''' </summary>
        Public SendMouseDown As Boolean
        Public SendMouseUp As Boolean
        Public SendSelectBoxFinal As Boolean

        ''' <summary>Handles of the layers, bottom first.</summary>
        Friend Layers As New List(Of Integer)
        ''' <summary>The map extent asked for; the control shows it whole, centred.</summary>
        Friend View As NetTopologySuite.Geometries.Envelope
        Private DragPoint As Drawing.Point
        Private WithEvents TipTimer As New Timer
        Private TipLabel As New Label With {.AutoSize = True, .BackColor = SystemColors.Info, .Visible = False}

        Public Sub New()
            DoubleBuffered = True
            ResizeRedraw = True
            BackColor = Color.White
            Controls.Add(TipLabel)
        End Sub

        Public Sub BeginInit() Implements System.ComponentModel.ISupportInitialize.BeginInit
        End Sub

        Public Sub EndInit() Implements System.ComponentModel.ISupportInitialize.EndInit
        End Sub

        Public Shadows Property LayerName(ByVal handle As Integer) As String
            Get
                Return get_LayerName(handle)
            End Get
            Set(ByVal value As String)
                set_LayerName(handle, value)
            End Set
        End Property

        Public Shadows Property LayerVisible(ByVal handle As Integer) As Boolean
            Get
                Return get_LayerVisible(handle)
            End Get
            Set(ByVal value As Boolean)
                set_LayerVisible(handle, value)
            End Set
        End Property

        Private Function NewItem(ByVal obj As Object, ByVal visible As Boolean) As Integer
            Items.Add(New MapItem With {.Obj = obj, .Visible = visible})
            Invalidate()
            Return Items.Count - 1
        End Function

        ''' <summary>Adds a layer on top of the others and shows the full extent.</summary>
        Public Function AddLayer(ByVal obj As Object, ByVal visible As Boolean) As Integer
            Dim handle As Integer = NewItem(obj, visible)
            Layers.Add(handle)
            ZoomToMaxExtents()
            Return handle
        End Function

        ''' <summary>Takes the layer off the map; its handle then answers as an unknown one.</summary>
        Public Sub RemoveLayer(ByVal handle As Integer)
            Layers.Remove(handle)
            Items(handle) = New MapItem
            Invalidate()
        End Sub

        ''' <summary>
        ''' The list kind is ignored. Every drawing's circles and labels are placed in map
        ''' coordinates through ToPixel, whereas MapWinGIS places a screen-referenced list's items
        ''' in pixels.
        ''' </summary>
        Public Function NewDrawing(ByVal kind As MapWinGIS.tkDrawReferenceList) As Integer
            Return NewItem(Nothing, True)
        End Function

        Public Sub ClearDrawing(ByVal handle As Integer)
            Item(handle).Circles.Clear()
            Item(handle).Labels.Clear()
            Invalidate()
        End Sub

        Public ReadOnly Property NumLayers As Integer
            Get
                Return Layers.Count
            End Get
        End Property

        Public Function LayerHandle(ByVal position As Integer) As Integer
            If position >= 0 AndAlso position < Layers.Count Then Return Layers(position)
            Return -1
        End Function

        Public Function GetObject(ByVal handle As Integer) As Object
            Return Item(handle).Obj
        End Function

        Public Sub set_ShapeLayerFillColor(ByVal handle As Integer, ByVal color As UInteger)
            Item(handle).FillColor = color
            Invalidate()
        End Sub

        Public Sub set_ShapeLayerLineColor(ByVal handle As Integer, ByVal color As UInteger)
            Item(handle).LineColor = color
            Invalidate()
        End Sub

        Public Sub set_ShapeLayerPointColor(ByVal handle As Integer, ByVal color As UInteger)
            Item(handle).PointColor = color
            Invalidate()
        End Sub

        ''' <summary>Stipples are not painted: every fill is solid and every line plain.</summary>
        Public Sub set_ShapeLayerFillStipple(ByVal handle As Integer, ByVal stipple As MapWinGIS.tkFillStipple)
        End Sub

        Public Sub set_ShapeLayerLineStipple(ByVal handle As Integer, ByVal stipple As MapWinGIS.tkLineStipple)
        End Sub

        ''' <summary>The fill's opacity, from 0 (clear) to 1 (solid).</summary>
        Public Sub set_ShapeLayerFillTransparency(ByVal handle As Integer, ByVal value As Single)
            Item(handle).FillTransparency = value
            Invalidate()
        End Sub

        Public Function get_ShapeLayerFillTransparency(ByVal handle As Integer) As Single
            Return Item(handle).FillTransparency
        End Function

        Public Sub set_ShapeFillColor(ByVal handle As Integer, ByVal shape As Integer, ByVal color As UInteger)
            Item(handle).ShapeFillColor(shape) = color
            Invalidate()
        End Sub

        Public Sub set_ShapeLineColor(ByVal handle As Integer, ByVal shape As Integer, ByVal color As UInteger)
            Item(handle).ShapeLineColor(shape) = color
            Invalidate()
        End Sub

        Public Sub set_ShapePointColor(ByVal handle As Integer, ByVal shape As Integer, ByVal color As UInteger)
            Item(handle).ShapePointColor(shape) = color
            Invalidate()
        End Sub

        Public Sub set_ShapeDrawFill(ByVal handle As Integer, ByVal shape As Integer, ByVal fill As Boolean)
            Item(handle).ShapeDrawFill(shape) = fill
            Invalidate()
        End Sub

        Public Sub set_ShapeFillTransparency(ByVal handle As Integer, ByVal shape As Integer, ByVal value As Single)
            Item(handle).ShapeFillTransparency(shape) = value
            Invalidate()
        End Sub

        Public Sub AddLabel(ByVal handle As Integer, ByVal text As String, ByVal color As UInteger, ByVal x As Double, ByVal y As Double, Optional ByVal justification As MapWinGIS.tkHJustification = MapWinGIS.tkHJustification.hjCenter)
            Item(handle).Labels.Add(New MapLabel With {.Text = text, .Color = color, .x = x, .y = y})
            Invalidate()
        End Sub

        ''' <summary>Labels are painted centred and level, whatever the justification and rotation.</summary>
        Public Sub AddLabelEx(ByVal handle As Integer, ByVal text As String, ByVal color As UInteger, ByVal x As Double, ByVal y As Double, ByVal justification As MapWinGIS.tkHJustification, ByVal rotation As Double)
            AddLabel(handle, text, color, x, y, justification)
        End Sub

        Public Sub ClearLabels(ByVal handle As Integer)
            Item(handle).Labels.Clear()
            Invalidate()
        End Sub

        Public Sub LayerFont(ByVal handle As Integer, ByVal name As String, ByVal size As Single)
            Item(handle).FontName = name
            Item(handle).FontSize = size
            Invalidate()
        End Sub

        ''' <summary>Labels keep their size at every zoom and may overlap, whatever these say.</summary>
        Public Sub set_LayerLabelsScale(ByVal handle As Integer, ByVal scale As Boolean)
        End Sub

        Public Sub set_UseLabelCollision(ByVal handle As Integer, ByVal collision As Boolean)
        End Sub

        ''' <summary>A circle of the radius in pixels at a map point.</summary>
        Public Sub DrawCircleEx(ByVal handle As Integer, ByVal x As Double, ByVal y As Double, ByVal radius As Double, ByVal color As UInteger, ByVal fill As Boolean)
            Item(handle).Circles.Add(New MapCircle With {.x = x, .y = y, .Radius = radius, .Color = color, .Fill = fill})
            Invalidate()
        End Sub

        Public Sub ZoomToMaxExtents()
            Dim extent As New NetTopologySuite.Geometries.Envelope()
            For Each handle As Integer In Layers
                Dim sf As MapWinGIS.Shapefile = TryCast(Items(handle).Obj, MapWinGIS.Shapefile)
                If sf IsNot Nothing Then
                    For Each shape As NetTopologySuite.Geometries.Geometry In sf.Geometries
                        extent.ExpandToInclude(shape.EnvelopeInternal)
                    Next
                End If
            Next
            If Not extent.IsNull Then View = extent
            Invalidate()
        End Sub

        ''' <summary>Pixels per map unit: the whole View fits the control.</summary>
        Private Function PixelsPerUnit() As Double
            Return Math.Min(Width / View.Width, Height / View.Height)
        End Function

        Public Sub PixelToProj(ByVal pixelX As Double, ByVal pixelY As Double, ByRef projX As Double, ByRef projY As Double)
            projX = View.Centre.X + (pixelX - Width / 2) / PixelsPerUnit()
            projY = View.Centre.Y - (pixelY - Height / 2) / PixelsPerUnit()
        End Sub

        Private Function ToPixel(ByVal x As Double, ByVal y As Double) As PointF
            Return New PointF(CSng(Width / 2 + (x - View.Centre.X) * PixelsPerUnit()), CSng(Height / 2 - (y - View.Centre.Y) * PixelsPerUnit()))
        End Function

        Private Function ToPixels(ByVal vertices As NetTopologySuite.Geometries.Coordinate()) As PointF()
            Return vertices.Select(Function(vertex) ToPixel(vertex.X, vertex.Y)).ToArray()
        End Function

        Private Shared Function ToColor(ByVal color As UInteger, Optional ByVal opacity As Single = 1) As Color
            Return Drawing.Color.FromArgb(CInt(255 * Math.Max(0, Math.Min(1, opacity))), ColorTranslator.FromOle(CInt(color)))
        End Function

        Private Shared Function ShapeValue(Of T)(ByVal values As Dictionary(Of Integer, T), ByVal shape As Integer, ByVal layerValue As T) As T
            Dim value As T
            If values.TryGetValue(shape, value) Then Return value
            Return layerValue
        End Function

        Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
            MyBase.OnPaint(e)
            If View Is Nothing Then Return
            e.Graphics.SmoothingMode = Drawing2D.SmoothingMode.AntiAlias
            For Each handle As Integer In Layers
                Dim sf As MapWinGIS.Shapefile = TryCast(Items(handle).Obj, MapWinGIS.Shapefile)
                If sf IsNot Nothing AndAlso Items(handle).Visible Then
                    For shape As Integer = 0 To sf.NumShapes - 1
                        PaintShape(e.Graphics, Items(handle), shape, sf.Geometries(shape))
                    Next
                End If
            Next
            For Each drawn As MapItem In Items.Where(Function(mapItem) mapItem.Visible)
                For Each circle As MapCircle In drawn.Circles
                    Dim centre As PointF = ToPixel(circle.x, circle.y)
                    Dim r As Single = CSng(circle.Radius)
                    Using brush As New SolidBrush(ToColor(circle.Color)), pen As New Pen(ToColor(circle.Color))
                        If circle.Fill Then e.Graphics.FillEllipse(brush, centre.X - r, centre.Y - r, 2 * r, 2 * r)
                        e.Graphics.DrawEllipse(pen, centre.X - r, centre.Y - r, 2 * r, 2 * r)
                    End Using
                Next
                Using labelFont As New Font(drawn.FontName, drawn.FontSize), centred As New StringFormat With {.Alignment = StringAlignment.Center, .LineAlignment = StringAlignment.Center}
                    For Each label As MapLabel In drawn.Labels
                        Using brush As New SolidBrush(ToColor(label.Color))
                            e.Graphics.DrawString(label.Text, labelFont, brush, ToPixel(label.x, label.y), centred)
                        End Using
                    Next
                End Using
            Next
        End Sub

        Private Sub PaintShape(ByVal g As Graphics, ByVal layer As MapItem, ByVal shape As Integer, ByVal geometry As NetTopologySuite.Geometries.Geometry)
            Dim opacity As Single = ShapeValue(layer.ShapeFillTransparency, shape, layer.FillTransparency)
            Using fill As New SolidBrush(ToColor(ShapeValue(layer.ShapeFillColor, shape, layer.FillColor), opacity)),
                  line As New Pen(ToColor(ShapeValue(layer.ShapeLineColor, shape, layer.LineColor))),
                  point As New SolidBrush(ToColor(ShapeValue(layer.ShapePointColor, shape, layer.PointColor)))
                For part As Integer = 0 To geometry.NumGeometries - 1
                    Dim piece As NetTopologySuite.Geometries.Geometry = geometry.GetGeometryN(part)
                    Dim polygon As NetTopologySuite.Geometries.Polygon = TryCast(piece, NetTopologySuite.Geometries.Polygon)
                    If polygon IsNot Nothing Then
                        Using outline As New Drawing2D.GraphicsPath()
                            outline.AddPolygon(ToPixels(polygon.ExteriorRing.Coordinates))
                            For Each hole As NetTopologySuite.Geometries.LineString In polygon.InteriorRings
                                outline.AddPolygon(ToPixels(hole.Coordinates))
                            Next
                            If ShapeValue(layer.ShapeDrawFill, shape, True) Then g.FillPath(fill, outline)
                            g.DrawPath(line, outline)
                        End Using
                    ElseIf TypeOf piece Is NetTopologySuite.Geometries.LineString Then
                        g.DrawLines(line, ToPixels(piece.Coordinates))
                    Else
                        Dim centre As PointF = ToPixel(piece.Coordinate.X, piece.Coordinate.Y)
                        g.FillEllipse(point, centre.X - 3, centre.Y - 3, 6, 6)
                    End If
                Next
            End Using
        End Sub

        ''' <summary>A click zooms in or out by two, keeping its point under the pointer; other modes start a drag.</summary>
        Protected Overrides Sub OnMouseDown(ByVal e As MouseEventArgs)
            MyBase.OnMouseDown(e)
            DragPoint = e.Location
            If View Is Nothing Then Return
            If CursorMode = MapWinGIS.tkCursorMode.cmZoomIn OrElse CursorMode = MapWinGIS.tkCursorMode.cmZoomOut Then
                Dim x, y As Double
                PixelToProj(e.X, e.Y, x, y)
                Dim factor As Double = If(CursorMode = MapWinGIS.tkCursorMode.cmZoomIn, 0.5, 2)
                Dim centreX As Double = x + (View.Centre.X - x) * factor
                Dim centreY As Double = y + (View.Centre.Y - y) * factor
                Dim halfWidth As Double = View.Width * factor / 2
                Dim halfHeight As Double = View.Height * factor / 2
                View = New NetTopologySuite.Geometries.Envelope(centreX - halfWidth, centreX + halfWidth, centreY - halfHeight, centreY + halfHeight)
                Invalidate()
            End If
        End Sub

        Protected Overrides Sub OnMouseMove(ByVal e As MouseEventArgs)
            MyBase.OnMouseMove(e)
            RaiseEvent MouseMoveEvent(Me, New _DMapEvents_MouseMoveEvent With {.x = e.X, .y = e.Y})
            If e.Button <> MouseButtons.Left OrElse View Is Nothing Then Return
            If CursorMode = MapWinGIS.tkCursorMode.cmPan Then
                View.Translate((DragPoint.X - e.X) / PixelsPerUnit(), (e.Y - DragPoint.Y) / PixelsPerUnit())
                DragPoint = e.Location
                Invalidate()
            ElseIf SelectingBox() Then
                Dim box As New _DMapEvents_SelectBoxDragEvent
                FillBox(box, e.Location)
                RaiseEvent SelectBoxDrag(Me, box)
            End If
        End Sub

        Protected Overrides Sub OnMouseUp(ByVal e As MouseEventArgs)
            MyBase.OnMouseUp(e)
            If e.Button = MouseButtons.Left AndAlso SelectingBox() Then
                Dim box As New _DMapEvents_SelectBoxFinalEvent
                FillBox(box, e.Location)
                RaiseEvent SelectBoxFinal(Me, box)
            End If
        End Sub

        Private Function SelectingBox() As Boolean
            Return SendSelectBoxFinal AndAlso CursorMode <> MapWinGIS.tkCursorMode.cmZoomIn AndAlso
                CursorMode <> MapWinGIS.tkCursorMode.cmZoomOut AndAlso CursorMode <> MapWinGIS.tkCursorMode.cmPan
        End Function

        Private Sub FillBox(ByVal box As _DMapEvents_SelectBoxDragEvent, ByVal corner As Drawing.Point)
            box.left = Math.Min(DragPoint.X, corner.X)
            box.right = Math.Max(DragPoint.X, corner.X)
            box.top = Math.Min(DragPoint.Y, corner.Y)
            box.bottom = Math.Max(DragPoint.Y, corner.Y)
        End Sub

        ''' <summary>Shows the text beside the pointer for the given time.</summary>
        Public Sub ShowToolTip(ByVal text As String, ByVal milliseconds As Integer)
            TipLabel.Text = text
            TipLabel.Location = PointToClient(Cursor.Position) + New Size(12, 12)
            TipLabel.Visible = True
            TipTimer.Interval = milliseconds
            TipTimer.Stop()
            TipTimer.Start()
        End Sub

        Private Sub TipTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles TipTimer.Tick
            TipTimer.Stop()
            TipLabel.Visible = False
        End Sub
    End Class

End Namespace
