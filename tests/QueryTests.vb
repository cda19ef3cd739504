''' <summary>
''' Drives the main window through the Ui helper as a user would: clicking buttons and menu items,
''' ticking filter tree nodes, typing into text boxes, and raising timer, mouse and double-click
''' events. After each step it checks what the query left behind: event nodes in the tree, circles
''' and labels on the map, the last SQL text, and any collected message-box texts. Each test opens
''' its own Ui in a Using block, so the window and its dialog watcher are disposed when the test
''' ends. Modal dialogs are answered by queueing actions on ui.Answers before the click that opens
''' them.
''' </summary>
Public Class QueryTests
    ''' <summary>An event's longitude and latitude, from the tooltip its tree node carries.</summary>
    Private Shared Function Place(ByVal node As TreeNode) As Double()
        ' The tooltip holds latitude then longitude, separated by a comma. The pair is swapped so
        ' the result reads x then y, which lets it be compared directly with a MapCircle's x and
        ' y.
        Dim fields() As String = node.ToolTipText.Split(","c)
        Return {CDbl(fields(1)), CDbl(fields(0))}
    End Function

    <Fact>
    Public Sub Query_DrawsAndListsEachMatchingRecord()
        Using ui As New Ui()
            With ui.Main
                .Button16.PerformClick()
                Dim found As List(Of TreeNode) = ui.Events()
                ' With the default controls the query finds 30 events, and each one is drawn as
                ' one circle.
                Assert.Equal(30, found.Count)
                Assert.Equal(30, ui.Circles().Count)
                Assert.Equal("Event#65001:Janaury", found(0).Text)
                Assert.Contains("Event#65024:December", found.Select(Function(node) node.Text))
                ' Details branch 0 is the Event branch, 1 is Victim and 2 is Offendor.
                Assert.Contains("Community:West Town", Ui.Details(found(0), 0))
                Assert.Contains("Race:Black Non-Latino", Ui.Details(found(0), 1))
                Assert.StartsWith("Record#:29 of 29", .txtCurrentHomicide.Text)

                ' Latino victims of a handgun or a knife: one record
                .tvwFilter.Nodes(4).Checked = False
                ' Unchecking a group node and then checking some of its children limits that field
                ' to those children. For group 12, children 2 and 6 become "(WEAPON = 2 or WEAPON=
                ' 6)" in strSqlLast.
                .tvwFilter.Nodes(4).Nodes(2).Checked = True
                .tvwFilter.Nodes(12).Checked = False
                .tvwFilter.Nodes(12).Nodes(2).Checked = True
                .tvwFilter.Nodes(12).Nodes(6).Checked = True
                .btnGetData.PerformClick()
                Assert.Contains("(WEAPON = 2 or WEAPON= 6)", .strSqlLast)
                Assert.Equal({"Event#66025:Janaury"}, ui.Events().Select(Function(node) node.Text))
                Assert.Contains("Weapon:Knife(sharp instrument)", Ui.Details(ui.Events()(0), 0))
                Assert.Single(ui.Circles())
            End With
            ' Every message box is closed and recorded in ui.Messages, so an empty list means none
            ' appeared during the test.
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Query_NarrowsByMonthsAndOffenderAge()
        Using ui As New Ui()
            With ui.Main
                ' The month boxes become the inclusive range INJMONTH >= 1 and INJMONTH <= 8.
                .txtMonthStart.Text = "1"
                .txtMonthEnd.Text = "8"
                .tvwFilter.Nodes(6).Checked = False
                ' In group 6, child 7 alone yields "(OFN1AGE = 8)", which shows as "Age:35 to 39
                ' years" under the Offendor branch.
                .tvwFilter.Nodes(6).Nodes(7).Checked = True
                .Button16.PerformClick()
                Assert.Contains("INJMONTH >= 1 and INJMONTH <= 8", .strSqlLast)
                Assert.Contains("(OFN1AGE = 8)", .strSqlLast)
                Assert.Equal({"Event#65015:August"}, ui.Events().Select(Function(node) node.Text))
                Assert.Contains("Age:35 to 39 years", Ui.Details(ui.Events()(0), 2))
            End With
            Assert.Empty(ui.Messages)
        End Using
    End Sub

    <Fact>
    Public Sub Query_WarnsOfABlankOrNonNumericYearAndAGroupWithNothingChecked()
        Using ui As New Ui()
            With ui.Main
                .txtStartYear.Text = ""
                .Button16.PerformClick()
                .txtStartYear.Text = "ab"
                .Button16.PerformClick()
                ' A blank year and a non-numeric year give the same message, and in both cases no
                ' events are listed.
                Assert.Equal({"Please supply both start and end year", "Please supply both start and end year"}, ui.Messages)
                Assert.Empty(ui.Events())

                .txtStartYear.Text = "65"
                ' With group 0 unchecked and none of its children checked, the query fails. That
                ' failure is the third recorded message, at index 2.
                .tvwFilter.Nodes(0).Checked = False
                .Button16.PerformClick()
                Assert.StartsWith("There was a problem running your query", ui.Messages(2))
                Assert.Empty(ui.Events())
            End With
        End Using
    End Sub

    <Fact>
    Public Sub EventColours_FollowIntensityRaceAndTheColourButtons()
        Using ui As New Ui()
            With ui.Main
                ' The intensity slider is set only after its tab is selected.
                .TabControl1.SelectedTab = .TabPage2
                .trkEventBaseColor.Value = 10
                .btnGetData.PerformClick()
                ' MapCircle.Color is compared as an unsigned value, so RGB's Integer is converted
                ' with CUInt.
                Assert.Equal(CUInt(RGB(15, 100, 100)), ui.Circles()(0).Color)

                ' The answer is queued before the click because the colour dialog is modal.
                ' Picking sets the ColorDialog's Color and presses OK.
                ui.Answers.Enqueue(Ui.Picking(Color.FromArgb(10, 20, 30)))
                .Button12.PerformClick()
                ui.Answers.Enqueue(Ui.Picking(Color.FromArgb(40, 50, 60)))
                .Button14.PerformClick()
                .chkRaceVictim.Checked = True
                .chkShowEventNbrs.Checked = True
                .btnGetData.PerformClick()
                Dim found As List(Of TreeNode) = ui.Events()
                Dim circles As List(Of AxMapWinGIS.MapCircle) = ui.Circles()
                ' Event nodes and circles are compared row by row, which relies on circles being
                ' added in the same order as the nodes.
                For row As Integer = 0 To found.Count - 1
                    ' The third text under the Victim branch is the victim's race.
                    Dim race As String = Ui.Details(found(row), 1)(2)
                    If race = "Race:Latino" Then Assert.Equal(CUInt(RGB(10, 20, 30)), circles(row).Color)
                    If race = "Race:Missing" Then Assert.Equal(CUInt(RGB(40, 50, 60)), circles(row).Color)
                    If race = "Race:White Non-Latino" Then Assert.Equal(CUInt(RGB(0, 100, 0)), circles(row).Color)
                Next
                ' This guards against the colour checks above passing with no Latino row at all.
                Assert.Contains("Race:Latino", found.Select(Function(node) Ui.Details(node, 1)(2)))
                ' Ticking chkShowEventNbrs adds each event number as a map label.
                Assert.Contains("65001", ui.Labels())
            End With
        End Using
    End Sub

    <Fact>
    Public Sub DoubleClickedEvent_IsMarkedWithItsNumber()
        Using ui As New Ui()
            ui.Main.Button16.PerformClick()
            Dim node As TreeNode = ui.Events()(3)
            ' The protected OnNodeMouseDoubleClick is called directly with a click count of 2 on
            ' the fourth node, Event 65004.
            Ui.Raise(ui.Main.tvwEvents, "OnNodeMouseDoubleClick", New TreeNodeMouseClickEventArgs(node, MouseButtons.Left, 2, 0, 0))
            ' The marker is the last circle added: white, placed at the node's own coordinates,
            ' and labelled with its number.
            Dim marker As AxMapWinGIS.MapCircle = ui.Circles().Last()
            Assert.Equal(CUInt(RGB(255, 255, 255)), marker.Color)
            Assert.Equal(Place(node), {marker.x, marker.y})
            Assert.Contains("65004", ui.Labels())
        End Using
    End Sub

    <Fact>
    Public Sub LimitByLocation_NarrowsTheQueryAndShowsTheLimits()
        Using ui As New Ui()
            With ui.Main
                .HoodDropDown.DropDownItems(32).PerformClick()
                .Button16.PerformClick()
                Assert.NotEmpty(ui.Events())
                ' Dropdown item 32 limits every listed event to the Loop community.
                Assert.All(ui.Events(), Sub(node) Assert.Contains("Community:Loop", Ui.Details(node, 0)))
                .LimitByLocationToolStripMenuItem.PerformClick()
                Assert.Equal("Neighborhoods (Loop)", .HoodDropDown.Text)
                ' Dropdown item 78 becomes "(COMAREA =99)" in the SQL.
                .HoodDropDown.DropDownItems(78).PerformClick()
                .Button16.PerformClick()
                Assert.Contains("(COMAREA =99)", .strSqlLast)

                .HoodDropDown.DropDownItems(0).PerformClick()
                ' Two input boxes open in turn, asking for longitude first and then latitude.
                ui.Answers.Enqueue(Ui.Typing("-87.7"))
                ui.Answers.Enqueue(Ui.Typing("41.87"))
                .LocationCoordinateMenuItem.PerformClick()
                ' Cancelled prompts keep the coordinates.
                ui.Answers.Enqueue(Sub(dialog As Form) Ui.Press(dialog, "Cancel"))
                ui.Answers.Enqueue(Sub(dialog As Form) Ui.Press(dialog, "Cancel"))
                .LocationCoordinateMenuItem.PerformClick()
                ' After the neighbourhood is reset to item 0, the dropdown reads "All areas" and
                ' the coordinate item keeps the typed pair.
                .LimitByLocationToolStripMenuItem.PerformClick()
                Assert.Equal("Neighborhoods (All areas)", .HoodDropDown.Text)
                Assert.Equal("Location Coordinates (-87.7,41.87)", .LocationCoordinateMenuItem.Text)
                .Button16.PerformClick()
                Assert.NotEmpty(ui.Events())
                ' Every event lies east of -87.7 and south of 41.87.
                Assert.All(ui.Events(), Sub(node) Assert.True(Place(node)(0) > -87.7 AndAlso Place(node)(1) < 41.87))
            End With
        End Using
    End Sub

    <Fact>
    Public Sub SelectBox_QueriesFromItsCorner()
        Using ui As New Ui()
            ui.Main.ToolStripButton1.PerformClick()
            ' The box is pressed at (200, 150), dragged and released. The query then keeps events
            ' east and south of the pressed corner, so a count under 30 shows the box narrowed the
            ' results.
            ui.Mouse("Down", 200, 150)
            ui.Mouse("Move", 260, 200)
            ui.Mouse("Up", 300, 250)
            Dim cornerX, cornerY As Double
            ' PixelToProj turns the pressed pixel into map coordinates for the comparison below.
            ui.Main.AxMap1.PixelToProj(200, 150, cornerX, cornerY)
            Assert.NotEmpty(ui.Events())
            Assert.True(ui.Events().Count < 30)
            Assert.All(ui.Events(), Sub(node) Assert.True(Place(node)(0) > cornerX AndAlso Place(node)(1) < cornerY))
            Assert.Equal(ui.Events().Count, ui.Circles().Count)
        End Using
    End Sub

    <Fact>
    Public Sub Animation_ShowsRecordsTickByTickOrByMonthOrYear()
        Using ui As New Ui()
            With ui.Main
                ' The rate text becomes the timer's interval in milliseconds.
                .txtAnimRate.Text = "20"
                .ToolStripButton2.PerformClick()
                Assert.True(.animTimer.Enabled)
                Assert.Equal(20, .animTimer.Interval)
                ' The timer is stopped so ticks are raised by hand, one record per tick, which
                ' keeps the counts predictable.
                .animTimer.Stop()
                For tick As Integer = 1 To 5
                    Ui.Raise(.animTimer, "OnTick", EventArgs.Empty)
                Next
                Assert.Equal(5, ui.Events().Count)
                Assert.Equal(5, ui.Circles().Count)
                ' A record with a null field is not shown, and the status names it.
                .ds.Tables(.strTableName).Rows(5)("XCOORD") = DBNull.Value
                Ui.Raise(.animTimer, "OnTick", EventArgs.Empty)
                ' Row 5 is the sixth record, and the status names it as #5.
                Assert.Equal("Could not show record #5. Please check the data", .lblStatus.Text)
                Assert.Equal(5, ui.Circles().Count)

                ' Each cluster mode is chosen, then the animation is restarted and stepped six
                ' times.
                For Each cluster As ToolStripMenuItem In { .ClusterByMonthToolStripMenuItem, .ClusterByYearToolStripMenuItem}
                    cluster.PerformClick()
                    .ToolStripButton2.PerformClick()
                    .animTimer.Stop()
                    Dim shown As Integer = 0
                    For tick As Integer = 1 To 6
                        Ui.Raise(.animTimer, "OnTick", EventArgs.Empty)
                        ' Each circle on the map belongs to one month (or year) of the listed events.
                        Dim drawn As List(Of String) = ui.Circles().Select(Function(circle) ui.Events().First(Function(node) Place(node)(0) = circle.x AndAlso Place(node)(1) = circle.y).Text).ToList()
                        If drawn.Count > 0 Then shown += 1
                        Assert.Equal(drawn.Count, drawn.Distinct().Count())
                        If cluster Is .ClusterByMonthToolStripMenuItem Then
                            Assert.True(drawn.Select(Function(text) text.Split(":"c)(1)).Distinct().Count() <= 1)
                        Else
                            ' Characters 6 and 7 of "Event#65001:Janaury" are "65", so all circles
                            ' from one tick must share those two digits.
                            Assert.True(drawn.Select(Function(text) text.Substring(6, 2)).Distinct().Count() <= 1)
                        End If
                    Next
                    ' At least three of the six ticks must draw something, so the checks above are
                    ' not met by empty maps alone.
                    Assert.True(shown >= 3)
                Next
            End With
        End Using
    End Sub

    <Fact>
    Public Sub SaveSequence_WritesAnImagePerTickInTheChosenFormatAndSize()
        ' A fresh folder under the temp path keeps this run's images apart from any others.
        Dim folder As String = IO.Path.Combine(IO.Path.GetTempPath(), IO.Path.GetRandomFileName())
        IO.Directory.CreateDirectory(folder)
        Using ui As New Ui()
            With ui.Main
                .SequenceToolStripMenuItem.PerformClick()
                Assert.True(.pnlSaveSequenceDia.Visible)
                .txtSequencPath.Text = folder
                .chkBMP.Checked = True
                Assert.False(.chkJPG.Checked)
                ' Unchecking screen dimensions enables the width and height boxes.
                .chkUseScreenDims.Checked = False
                Assert.True(.txtSeqWidth.Enabled)
                .txtSeqWidth.Text = "320"
                .txtSeqHeight.Text = "240"
                .Button6.PerformClick()
                ' Button6 closes the settings panel.
                Assert.False(.pnlSaveSequenceDia.Visible)
                ' This turns on saving, so each animation tick writes an image.
                .SaveSequenceToolStripMenuItem.PerformClick()
                .ToolStripButton2.PerformClick()
                .animTimer.Stop()
                For tick As Integer = 1 To 3
                    Ui.Raise(.animTimer, "OnTick", EventArgs.Empty)
                Next
                ' A rerun numbers its images from seq0 again.
                .ToolStripButton2.PerformClick()
                .animTimer.Stop()
                Ui.Raise(.animTimer, "OnTick", EventArgs.Empty)
            End With
        End Using
        ' Three ticks and then one more after a restart leave three files. The restart writes seq0
        ' again over the first one, and the names end in .jpg even though BMP was chosen.
        Dim files() As String = IO.Directory.GetFiles(folder, "seq*.jpg")
        Assert.Equal(3, files.Length)
        Using picture As Image = Image.FromFile(files(0))
            ' The raw format shows the file's contents are BMP, whatever its extension.
            Assert.Equal(Imaging.ImageFormat.Bmp.Guid, picture.RawFormat.Guid)
            Assert.Equal(New Size(320, 240), picture.Size)
        End Using
    End Sub
End Class
