''' <summary>
''' Drives the main form through a Ui harness and checks its start-up state, the help and status
''' messages, closing, and the CheckDBNull helper. Each test builds its own Ui in a Using block, so
''' no state carries over between tests, and ui.Messages collects the messages the form shows in the
''' order they appear.
''' </summary>
Public Class FormTests
    <Fact>
    Public Sub Start_LoadsEveryMapSetsColoursAndFillsTheLists()
        Using ui As New Ui()
            Assert.Empty(ui.Messages)
            With ui.Main
                ' All fourteen shapefiles the form holds must have opened with at least one shape
                ' each.
                For Each map As MapWinGIS.Shapefile In { .sfCity, .sfPrecincts, .sfWards, .sfWater, .sfStreets, .sfLibraries, .sfParks,
                        .sfBusinessDistrict, .sfForests, .sfSchoolDistricts, .sfCTAStations, .sfCTALines, .sfNeighborhoods, .sfCensusTracts}
                    Assert.True(map.NumShapes > 0)
                Next
                Assert.Equal(CUInt(RGB(0, 120, 0)), ui.Layer("Forests(").FillColor)
                Dim areas As List(Of String) = .HoodDropDown.DropDownItems.Cast(Of ToolStripItem)().Select(Function(item) item.Text).ToList()
                ' 79 entries: "0 All Areas", the numbered areas 1 to 77, and "Unknown" last at
                ' index 78.
                Assert.Equal(79, areas.Count)
                Assert.Equal({"0 All Areas", "1 Rogers Park"}, areas.Take(2))
                Assert.Equal("77 Edgewater", areas(77))
                Assert.Equal("Unknown", areas(78))
                Assert.Equal("59", .tvwCensusFactors.Nodes(59).Name)
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Help_ShowsAboutReferencesLastCodesAndStatus()
        Using ui As New Ui()
            With ui.Main
                .AboutToolStripMenuItem1.PerformClick()
                .ReferencesToolStripMenuItem.PerformClick()
                .btnGetData.PerformClick()
                .SeeLastSelectionCodesToolStripMenuItem.PerformClick()
                .lblStatus.Text = "Could not save sequence. Please check settings"
                ' The status text is set first, then the strip's ItemClicked is raised with the
                ' label as the clicked item, and the form must show that text as the fourth
                ' message.
                Ui.Raise(.StatusStrip1, "OnItemClicked", New ToolStripItemClickedEventArgs(.lblStatus))
                Assert.StartsWith("Programming and research", ui.Messages(0))
                Assert.StartsWith("The following resources were used", ui.Messages(1))
                Assert.StartsWith("Select * from Victims2 where INJYear >= 65 and INJYear <= 66", ui.Messages(2))
                Assert.Equal(.strSqlLast, ui.Messages(2))
                Assert.Equal("Could not save sequence. Please check settings", ui.Messages(3))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub Exit_ClosesTheWindow()
        Using ui As New Ui()
            ui.Main.ExitToolStripMenuItem.PerformClick()
            Assert.True(ui.Main.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub CheckDBNull_ReplacesOnlyDBNullWithTheTypesEmptyValue()
        ' DBNull becomes the empty value of the requested type, a string when no type is given. A
        ' value that is not DBNull, such as "Loop", comes back unchanged even when IntType is
        ' asked for, and Nothing is not treated as DBNull.
        Assert.Equal("", CheckDBNull(DBNull.Value))
        Assert.Equal(0, CheckDBNull(DBNull.Value, enumObjectType.IntType))
        Assert.Equal(0.0, CheckDBNull(DBNull.Value, enumObjectType.DblType))
        Assert.Equal("Loop", CheckDBNull("Loop", enumObjectType.IntType))
        Assert.Null(CheckDBNull(Nothing))
    End Sub
End Class
