''' <summary>
''' Exercises the map side of the main form: navigation, layer visibility, colours, transparency,
''' labels, census shading, picture saving and the pointer tooltip. Zoom and pan are checked through
''' PixelToProj, as changes in the map units that fixed pixels show, not by reading the extent.
''' Dialog replies are queued on ui.Answers before the click that opens the dialog, layers are
''' looked up by name through ui.Layer, and mouse events go through ui.Mouse at pixel positions.
''' </summary>
Public Class MapTests
    ''' <summary>The map width, in map units, that 100 pixels show.</summary>
    Private Shared Function Span(ByVal map As AxMapWinGIS.AxMap) As Double
        ' Both calls use pixel row 0, and y is written twice and then ignored; only the x
        ' difference counts, which gives the map units that 100 pixels cover.
        Dim leftX, rightX, y As Double
        map.PixelToProj(0, 0, leftX, y)
        map.PixelToProj(100, 0, rightX, y)
        Return rightX - leftX
    End Function

    Private Shared Function Spot(ByVal map As AxMapWinGIS.AxMap, ByVal pixelX As Integer, ByVal pixelY As Integer) As Double()
        Dim x, y As Double
        map.PixelToProj(pixelX, pixelY, x, y)
        Return {x, y}
    End Function

    <Fact>
    Public Sub Navigate_ZoomsPansAndReturnsToFullExtents()
        Using ui As New Ui()
            Dim map As AxMapWinGIS.AxMap = ui.Main.AxMap1
            Dim full As Double = Span(map)
            ' The map point under pixel (300,200) is recorded so the test can check that zooming
            ' on that pixel keeps its x under the cursor.
            Dim clicked() As Double = Spot(map, 300, 200)
            ui.Main.btnZoomIn.PerformClick()
            ui.Mouse("Down", 300, 200)
            ' One zoom-in click halves the span: a full span of 10 becomes 5.
            Assert.Equal(full / 2, Span(map), 9)
            Assert.Equal(clicked(0), Spot(map, 300, 200)(0), 9)
            ui.Main.btnZoomOut.PerformClick()
            ui.Mouse("Down", 300, 200)
            ui.Mouse("Down", 300, 200)
            ' Two zoom-out clicks double the span twice from full/2: full/2 × 2 × 2 = full × 2.
            Assert.Equal(full * 2, Span(map), 9)
            ui.Main.btnPan.PerformClick()
            Dim before() As Double = Spot(map, 0, 0)
            ui.Mouse("Down", 300, 200)
            ui.Mouse("Move", 350, 180)
            ' Dragging from (300,200) to (350,180) moves the view 50 pixels right and 20 up. Pixel
            ' (0,0) then shows a point 50 pixels further left, Span/2 because Span covers 100
            ' pixels, and 20 pixels lower, Span/5. The y check holds only when map units per pixel
            ' are equal on both axes.
            Assert.Equal(before(0) - Span(map) / 2, Spot(map, 0, 0)(0), 9)
            Assert.Equal(before(1) - Span(map) / 5, Spot(map, 0, 0)(1), 9)
            ui.Main.btnFullExtents.PerformClick()
            ' Full extents must restore the original scale after the zooms and the pan.
            Assert.Equal(full, Span(map), 9)
        End Using
    End Sub

    <Fact>
    Public Sub ShowItems_HideAndShowTheirLayersAndTheListSaysWhich()
        Using ui As New Ui()
            With ui.Main
                Dim items As New Dictionary(Of ToolStripMenuItem, String) From {
                    { .ShowToolStripMenuItem1, "Wards("}, { .ShowToolStripMenuItem2, "Central Business District"}, { .ShowToolStripMenuItem3, "Parks("},
                    { .ShowToolStripMenuItem4, "Forests("}, { .ShowToolStripMenuItem5, "Water-Hydrology("}, { .ShowToolStripMenuItem6, "Libraries("},
                    { .ShowToolStripMenuItem7, "School Districts("}, { .ShowToolStripMenuItem8, "CTA Lines"}, { .ShowToolStripMenuItem9, "CTA Train Stations("},
                    { .ShowToolStripMenuItem11, "Streets"}, { .ShowToolStripMenuItem13, "Census Tract"}, { .ToolStripMenuItem3, "Neighborhoods("},
                    { .ToolStripMenuItem4, "Census Aggregate"}}
                For Each item As KeyValuePair(Of ToolStripMenuItem, String) In items
                    ' Two clicks per item: the first toggles the layer and the second toggles it
                    ' back. After each click the tick must match the layer's visibility, so every
                    ' layer ends as it started.
                    For click As Integer = 1 To 2
                        item.Key.PerformClick()
                        Assert.Equal(item.Key.Checked, ui.Layer(item.Value).Visible)
                    Next
                Next

                ' ToolStripMenuItem8 hides Parks, Forests and Water together and must also untick
                ' the Parks item so the menu agrees with the map.
                .ToolStripMenuItem8.PerformClick()
                Assert.False(ui.Layer("Parks(").Visible OrElse ui.Layer("Forests(").Visible OrElse ui.Layer("Water-Hydrology(").Visible)
                Assert.False(.ShowToolStripMenuItem3.Checked)
                ' ToolStripMenuItem1 hides Streets, Neighborhoods and Wards and unticks the
                ' Streets item.
                .ToolStripMenuItem1.PerformClick()
                Assert.False(ui.Layer("Streets").Visible OrElse ui.Layer("Neighborhoods(").Visible OrElse ui.Layer("Wards(").Visible)
                Assert.False(.ShowToolStripMenuItem11.Checked)
                ' FederalToolStripMenuItem hides both census layers and unticks
                ' EnableToolStripMenuItem.
                .FederalToolStripMenuItem.PerformClick()
                Assert.False(ui.Layer("Census Tract").Visible OrElse ui.Layer("Census Aggregate").Visible)
                Assert.False(.EnableToolStripMenuItem.Checked)

                ' The list comes as exactly one message naming the visible layers. None of the
                ' group items hid Libraries, while Parks and Streets were hidden just above.
                .ListVisibleToolStripMenuItem.PerformClick()
                Assert.Contains("Libraries(", ui.Messages.Single())
                Assert.DoesNotContain("Parks(", ui.Messages.Single())
                Assert.DoesNotContain("Streets", ui.Messages.Single())
            End With
        End Using
    End Sub

    <Fact>
    Public Sub ColorItems_PaintTheirLayers()
        Using ui As New Ui()
            With ui.Main
                Dim fills As New Dictionary(Of ToolStripMenuItem, String) From {
                    { .ColorToolStripMenuItem5, "Parks("}, { .ColorToolStripMenuItem7, "Forests("}, { .ColorToolStripMenuItem6, "Water-Hydrology("}, { .ColorToolStripMenuItem8, "Libraries("}}
                Dim lines As New Dictionary(Of ToolStripMenuItem, String) From {
                    { .ColorToolStripMenuItem4, "Central Business District"}, { .ColorToolStripMenuItem9, "School Districts("}, { .ColorToolStripMenuItem10, "CTA Lines"},
                    { .ColorToolStripMenuItem13, "Streets"}, { .ColorToolStripMenuItem2, "Wards("}, { .ColorToolStripMenuItem3, "Wards("}, { .ColorToolStripMenuItem12, "Neighborhoods("}, { .ColorToolStripMenuItem14, "Census Tract"}}
                ' red starts at 10 and rises by 10 before each click, so the twelve items get 20,
                ' 30 … 130. Each item's colour differs from the one before, so a colour left over
                ' from an earlier click cannot pass.
                Dim red As Integer = 10
                For Each item As KeyValuePair(Of ToolStripMenuItem, String) In fills.Concat(lines)
                    red += 10
                    ui.Answers.Enqueue(Ui.Picking(Color.FromArgb(red, 1, 2)))
                    item.Key.PerformClick()
                    Dim layer As AxMapWinGIS.MapItem = ui.Layer(item.Value)
                    ' RGB puts red in the low byte. Items in fills set the layer's fill colour and
                    ' the rest set its line colour; ColorToolStripMenuItem2 and
                    ' ColorToolStripMenuItem3 both paint the Wards line.
                    Assert.Equal(CUInt(RGB(red, 1, 2)), If(fills.ContainsKey(item.Key), layer.FillColor, layer.LineColor))
                Next
            End With
        End Using
    End Sub

    <Fact>
    Public Sub TransparencyPanel_AppliesTheSliderOnAcceptOnly()
        Using ui As New Ui()
            With ui.Main
                .OpacityToolStripMenuItem4.PerformClick()
                Assert.True(.Panel_Opacity.Visible)
                Assert.Same(.Panel_Opacity, .trkopacity.Parent)
                .trkopacity.Value = 30
                ' Button8 accepts: a slider value of 30 becomes a fill transparency of 0.3, value
                ' / 100, and the panel closes.
                .Button8.PerformClick()
                Assert.False(.Panel_Opacity.Visible)
                Assert.Equal(0.3F, ui.Layer("Parks(").FillTransparency)

                .TransparencyToolStripMenuItem3.PerformClick()
                .trkopacity.Value = 80
                ' Button7 closes the panel without applying the slider, so Forests keeps 1.0
                ' rather than 0.8.
                .Button7.PerformClick()
                Assert.False(.Panel_Opacity.Visible)
                Assert.Equal(1.0F, ui.Layer("Forests(").FillTransparency)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub LabelItems_NameTheirShapesAndUntickingClearsThem()
        Using ui As New Ui()
            With ui.Main
                ' Neighbourhood labels are shown at start, so the first click clears them and the
                ' second shows them again.
                .ShowToolStripMenuItem10.PerformClick()
                Assert.Empty(ui.Layer("Neighborhoods(").Labels)
                .ShowToolStripMenuItem10.PerformClick()
                Assert.Contains("Loop", ui.Layer("Neighborhoods(").Labels.Select(Function(label) label.Text))

                .PrecinctNumbersToolStripMenuItem.PerformClick()
                ' ui.Labels gives every label on the map. Except removes the neighbourhood texts,
                ' leaving only the labels this item added, in order and without duplicates.
                Assert.Equal({"11", "12", "13", "14"}, ui.Labels().Except(ui.Layer("Neighborhoods(").Labels.Select(Function(label) label.Text)))
                ' Each label item is clicked again to clear its labels before the next one, so
                ' only one set shows beside the neighbourhoods.
                .PrecinctNumbersToolStripMenuItem.PerformClick()
                .WardNumberbyPrecinctToolStripMenuItem.PerformClick()
                Assert.Equal({"10", "20", "30", "40"}, ui.Labels().Except(ui.Layer("Neighborhoods(").Labels.Select(Function(label) label.Text)))
                .WardNumberbyPrecinctToolStripMenuItem.PerformClick()

                Dim named As New Dictionary(Of ToolStripMenuItem, String()) From {
                    { .NamesToolStripMenuItem, {"Western Ave", "Halsted St", "State St", "Madison St"}},
                    { .NamesToolStripMenuItem2, {"Howard", "Belmont", "Clark/Lake", "Roosevelt", "63rd", "Harlem"}},
                    { .NameToolStripMenuItem, {"Schiller Woods", "Dan Ryan Woods"}}}
                For Each item As KeyValuePair(Of ToolStripMenuItem, String()) In named
                    item.Key.PerformClick()
                    Assert.Equal(item.Value, ui.Labels().Except(ui.Layer("Neighborhoods(").Labels.Select(Function(label) label.Text)))
                    item.Key.PerformClick()
                    ' After the second click only the neighbourhood labels remain.
                    Assert.Equal(ui.Layer("Neighborhoods(").Labels.Count, ui.Labels().Count)
                Next
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CensusYear_ReopensTheTractsAndPopulationShadesThem()
        Using ui As New Ui()
            With ui.Main
                .chk1990Census.PerformClick()
                Assert.True(.chk1990Census.Checked)
                Assert.False(.chk1970Census.Checked OrElse .chk1980Census.Checked OrElse .chk2000Census.Checked)
                ' Ticking a census year unticks the other years and reopens sfCensusTracts from
                ' that year's shapefile.
                Assert.EndsWith("il031t1990.shp", .sfCensusTracts.Filename)
                ' The reopened tracts must be the top layer, the last handle, and must appear only
                ' once, so the old layer is replaced rather than added again.
                Dim tracts As AxMapWinGIS.MapItem = .AxMap1.Items(.AxMap1.LayerHandle(.AxMap1.NumLayers - 1))
                Assert.Same(.sfCensusTracts, tracts.Obj)
                Assert.Single(.AxMap1.Items.Where(Function(item) item.Obj Is .sfCensusTracts))
                Assert.Equal(0.2F, tracts.FillTransparency)
                .ShowToolStripMenuItem13.PerformClick()
                Assert.False(tracts.Visible)
                .ShowToolStripMenuItem13.PerformClick()

                .TabControl1.SelectedTab = .TabPage2
                .TrackBar1.Value = 4200
                ' Setting Value in code does not raise Scroll, so the test calls OnScroll itself,
                ' as a user drag would, before checking the label.
                Ui.Raise(.TrackBar1, "OnScroll", EventArgs.Empty)
                Assert.Equal("4200", .lblPopValue.Text)
                .Button1.PerformClick()
                For tract As Integer = 0 To .sfCensusTracts.NumShapes - 1
                    ' Column 2 holds the population that is compared with the slider's 4200.
                    Dim population As Integer = CInt(.sfCensusTracts.CellValue(2, tract))
                    ' ShapeFillColor holds an OLE colour, which ColorTranslator.FromOle turns back
                    ' into a Color.
                    Dim shade As Color = ColorTranslator.FromOle(CInt(tracts.ShapeFillColor(tract)))
                    If population <= 4200 Then Assert.Equal(Color.FromArgb(10, 10, 10), shade)
                    ' Less than half a step above the minimum keeps the base colour.
                    If population > 4200 AndAlso population <= 4325 Then Assert.Equal(Color.FromArgb(100, 100, 100), shade)
                    ' Further above 4200 the shade turns a lighter grey, with red equal to green
                    ' and above 100.
                    If population > 4325 Then Assert.True(shade.R > 100 AndAlso shade.R = shade.G)
                Next
            End With
        End Using
    End Sub

    <Fact>
    Public Sub CensusFactor_ShadesTractsAboveTheThresholdAndFillsTheLegend()
        Using ui As New Ui()
            With ui.Main
                .TabControl1.SelectedTab = .TabPage2
                ' The four replies are read in this order as the factor slider's maximum, minimum,
                ' large change and small change.
                ui.Answers.Enqueue(Ui.Typing("20000"))
                ui.Answers.Enqueue(Ui.Typing("100"))
                ui.Answers.Enqueue(Ui.Typing("500"))
                ui.Answers.Enqueue(Ui.Typing("50"))
                .Button15.PerformClick()
                Assert.Equal({20000, 100, 500, 50}, { .trkCensusFactors2.Maximum, .trkCensusFactors2.Minimum, .trkCensusFactors2.LargeChange, .trkCensusFactors2.SmallChange})

                .trkCensusFactors2.Value = 6500
                Ui.Raise(.trkCensusFactors2, "OnScroll", EventArgs.Empty)
                Assert.Equal("6500", .Label30.Text)
                ' Node 4 picks the factor that the loop below reads from column 5 of the tracts.
                .tvwCensusFactors.SelectedNode = .tvwCensusFactors.Nodes(4)
                .btnRetrieveFactor.PerformClick()
                ' The top legend shows 100 times the threshold, 6500 × 100 = 650000, and the base
                ' legend shows the threshold itself.
                Assert.Equal("> 650000", .lblLegendMax.Text)
                Assert.Equal("< 6500", .lblLegendBase.Text)
                Dim tracts As AxMapWinGIS.MapItem = ui.Layer("Census Tract")
                For tract As Integer = 0 To .sfCensusTracts.NumShapes - 1
                    Dim value As Integer = CInt(.sfCensusTracts.CellValue(5, tract))
                    ' Tracts at or below 6500 get the dark base colour at 0.1 transparency.
                    If value <= 6500 Then
                        Assert.Equal(CUInt(RGB(10, 10, 10)), tracts.ShapeFillColor(tract))
                        Assert.Equal(0.1F, tracts.ShapeFillTransparency(tract))
                    ElseIf value < 6550 Then
                        ' Less than half a step above the threshold takes the base colour.
                        Assert.Equal(CUInt(RGB(100, 100, 100)), tracts.ShapeFillColor(tract))
                    ElseIf value >= 7500 Then
                        ' From 7500, 1000 above the threshold, the transparency is at least 1.
                        Assert.True(tracts.ShapeFillTransparency(tract) >= 1)
                    End If
                Next

                .ShowLegendToolStripMenuItem.PerformClick()
                Assert.True(.pnlLegend.Visible)
                .Button4.PerformClick()
                Assert.False(.pnlLegend.Visible)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub SavePicture_WritesTheMapInTheFormatOfTheName()
        ' A random folder under the temp path keeps each run from meeting files left by earlier
        ' runs.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Using ui As New Ui()
            ui.Wait()
            ui.Answers.Enqueue(Ui.Saving(folder & "/map.png"))
            ' The button and the menu item are each used once, one per format; the saved format
            ' must follow the extension of the chosen name.
            ui.Main.btnSavePicture.PerformClick()
            ui.Answers.Enqueue(Ui.Saving(folder & "/map.gif"))
            ui.Main.SaveImageToolStripMenuItem.PerformClick()
            ' Neither save may show a message.
            Assert.Empty(ui.Messages)
            For Each saved As String In {"/map.png", "/map.gif"}
                Using picture As New Bitmap(folder & saved)
                    Assert.Equal(ui.Main.AxMap1.ClientSize, picture.Size)
                    Dim colours As New HashSet(Of Integer)
                    ' Every seventh pixel of the middle row is sampled. More than two colours
                    ' shows that shapes were drawn, not a blank or single-colour image.
                    For x As Integer = 0 To picture.Width - 1 Step 7
                        colours.Add(picture.GetPixel(x, picture.Height \ 2).ToArgb())
                    Next
                    Assert.True(colours.Count > 2)
                End Using
            Next
            Using picture As Image = Image.FromFile(folder & "/map.gif")
                ' RawFormat checks that the file is really GIF-encoded, not only named .gif.
                Assert.Equal(Imaging.ImageFormat.Gif.Guid, picture.RawFormat.Guid)
            End Using
        End Using
    End Sub

    <Fact>
    Public Sub PointerInTheFirstShape_ShowsItsTooltip()
        Using ui As New Ui()
            Dim map As AxMapWinGIS.AxMap = ui.Main.AxMap1
            ' The tooltip is the only Label inside the map control.
            Dim tip As Label = map.Controls.OfType(Of Label)().Single()
            ' Pixel (0,0) lies outside every shape, so the tip stays hidden; the map centre lies
            ' in shape 0, so the tip shows that shape's name.
            ui.Mouse("Move", 0, 0)
            Assert.False(tip.Visible)
            ui.Mouse("Move", map.Width \ 2, map.Height \ 2)
            Assert.True(tip.Visible)
            Assert.Equal("Shape 0", tip.Text)
        End Using
    End Sub
End Class
