' Handles the main form's events: it shows help text, toggles map layers and the legend, tunes the
' census factor slider and collects a location filter. The filter lives in shared fields:
' gEventArea comes from the neighborhood drop-down, and gEventLong and gEventLat come from typed
' input or from a box dragged on the map. The search button and both select-box events run one
' fixed sequence: apply display settings, clear the map, read the user's values, pull data with
' the SQL built from them, then show the selection. The box handlers set longitude and area back
' to 0 afterward.
Imports MapWinGIS
Imports System.Math
Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Builds the text one line at a time, ending each line with vbNewLine, and shows it in an
    ''' information message box.
    ''' </summary>
    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        'show information about the program and the maker
        Dim strAbout As String = "Programming and research: Jordan Ellis" & vbNewLine
        strAbout &= "This program was completed as a 2-week project to demonstrate " & vbNewLine
        strAbout &= "topics in scientific visualization. " & vbNewLine
        strAbout &= "This project was completed in 4/2007 for non-profit usage." & vbNewLine
        strAbout &= " No portion of this program may be distributed without consent from Jordan Ellis" & vbNewLine
        strAbout &= vbNewLine & "Please visit http://www.author-site.example for more information "

        MsgBox(strAbout, MsgBoxStyle.Information, "About")
    End Sub

    ''' <summary>
    ''' Builds a list of sources one per line, with a blank line after the heading, and shows it in
    ''' an information message box.
    ''' </summary>
    Private Sub ReferencesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ReferencesToolStripMenuItem.Click
        'show resources used for this program

        Dim strReferences As String = "The following resources were used:" & vbNewLine & vbNewLine
        strReferences &= "Pat Sample, Ph.D.,Illinois Criminal Justice Information Authority Web site: http://www.icjia.state.il.us/" & vbNewLine
        strReferences &= "Illinois State Police Annual Uniform Crime Report (1999-2004) http://www.isp.state.il.us/" & vbNewLine
        strReferences &= "National Institute of justice: http://www.ojp.usdoj.gov/nij/topics/forensics/pubs.htm" & vbNewLine
        strReferences &= "National historical geographic informationsystem: http://beta.nhgis.org/" & vbNewLine
        strReferences &= "The City of Chicago Geographic Information Systems: http://www.cityofchicago.org" & vbNewLine
        strReferences &= "ESRI GIS:http://www.esri.com/index.html" & vbNewLine & vbNewLine
        strReferences &= "Thank you for offering free access to these materials!" & vbNewLine

        MsgBox(strReferences, MsgBoxStyle.Information, "References")
    End Sub

    ''' <summary>
    ''' Shows whatever text strSqlLast currently holds, in a plain message box.
    ''' </summary>
    Private Sub SeeLastSelectionCodesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SeeLastSelectionCodesToolStripMenuItem.Click
        'show the activiated codes of the last selection
        MsgBox(strSqlLast)
    End Sub



    Private Sub NamesToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NamesToolStripMenuItem3.Click

    End Sub

    ''' <summary>
    ''' CBool turns CheckState into a visibility flag: Unchecked (0) hides the layer, and Checked
    ''' (1) or Indeterminate (2) shows it.
    ''' </summary>
    Private Sub ToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem3.Click
        'set visibility of the neighorhood layer
        AxMap1.LayerVisible(MapPrefs.hndNeighborhoods) = CBool(ToolStripMenuItem3.CheckState)
    End Sub

    Private Sub AdjustToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AdjustToolStripMenuItem.Click
    End Sub

    ''' <summary>
    ''' Uses the same CheckState-to-Boolean conversion as the layer toggle, so any state other than
    ''' Unchecked shows the panel.
    ''' </summary>
    Private Sub ShowLegendToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowLegendToolStripMenuItem.Click
        'show options for changing the visibility of each legend item
        pnlLegend.Visible = CBool(ShowLegendToolStripMenuItem.CheckState)
    End Sub

    ''' <summary>
    ''' Hides the legend panel directly and leaves the menu item's check state as it is.
    ''' </summary>
    Private Sub Button4_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        pnlLegend.Visible = False
    End Sub


    ''' <summary>
    ''' Each InputBox reply is a string that is converted to Integer when it is assigned. Text that
    ''' is not a number, or an empty reply from Cancel, throws and jumps to the Catch block.
    ''' Properties already set before that point keep their new values.
    ''' </summary>
    Private Sub Button15_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button15.Click
        Try
            trkCensusFactors2.Maximum = InputBox("Please enter integer value for maximum value", "custom view", trkCensusFactors2.Maximum)
            trkCensusFactors2.Minimum = InputBox("Please enter integer value for minimum value", "custom view", trkCensusFactors2.Minimum)
            trkCensusFactors2.LargeChange = InputBox("Please enter integer value for large change value", "custom view", trkCensusFactors2.LargeChange)
            trkCensusFactors2.SmallChange = InputBox("Please enter integer value for small change value", "custom view", trkCensusFactors2.SmallChange)
        Catch
            ' Each property is assigned its own current value, so the slider is left in whatever
            ' state it reached before the exception.
            trkCensusFactors2.Maximum = trkCensusFactors2.Maximum
            trkCensusFactors2.Minimum = trkCensusFactors2.Minimum
            trkCensusFactors2.LargeChange = trkCensusFactors2.LargeChange
            trkCensusFactors2.SmallChange = trkCensusFactors2.SmallChange
        End Try

    End Sub



    ''' <summary>
    ''' Walks the top-level nodes and sends the index of the selected one to ShowCensusFactor,
    ''' together with the slider position and 250.
    ''' </summary>
    Private Sub btnRetrieveFactor_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRetrieveFactor.Click
        'show selected census factors on the map
        For i As Integer = 0 To tvwCensusFactors.Nodes.Count - 1
            If tvwCensusFactors.Nodes(i).IsSelected = True Then
                ShowCensusFactor(i, trkCensusFactors2.Value, 250)
                ' After Next adds one, i is 151, which ends the loop when the tree has 151 nodes
                ' or fewer. Only the first selected node found is drawn.
                i = 150
            End If
        Next

    End Sub

    ''' <summary>
    ''' The integer slider value is converted to a string for the label.
    ''' </summary>
    Private Sub trkCensusFactors2_Scroll_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles trkCensusFactors2.Scroll
        'show a description of the census factor
        Label30.Text = trkCensusFactors2.Value
    End Sub

    Private Sub txtCurrentHomicide_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtCurrentHomicide.TextChanged

    End Sub

    Private Sub tvwEvents_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwEvents.AfterSelect
    End Sub


    ''' <summary>
    ''' Updates the sub-menu captions so they show the current filter before the user opens them. An
    ''' area of 0 or less reads as all areas; otherwise the number indexes arrCommunityArea for its
    ''' name.
    ''' </summary>
    Private Sub LimitByLocationToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LimitByLocationToolStripMenuItem.Click
        'subselect by limiting to an area

        If gEventArea > 0 Then
            HoodDropDown.Text = "Neighborhoods (" & arrCommunityArea(gEventArea) & ")"
        Else
            HoodDropDown.Text = "Neighborhoods (All areas)"
        End If
        LocationCoordinateMenuItem.Text = "Location Coordinates (" & gEventLong & "," & gEventLat & ")"

    End Sub

    Private Sub LocationCoordinateMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LocationCoordinateMenuItem.Click
        ' Only text that reads as a number is taken. A cancelled box gives an empty string, and
        ' that or other text leaves the value as it was.
        Dim dblEntered As Double
        If Double.TryParse(InputBox("Please enter Longitude (enter 0 to reset)", "Limit by Area", "-87.700798034"), dblEntered) Then gEventLong = dblEntered
        ' Latitude is parsed separately from longitude, so the user can change one and keep the
        ' other.
        If Double.TryParse(InputBox("Please enter Latitude (enter 0 to reset)", "Limit by Area", "41.8664016723633"), dblEntered) Then gEventLat = dblEntered

    End Sub

   

    Private Sub ToolStripComboBox1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
       
    End Sub

    Private Sub HoodDropDown_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles HoodDropDown.Click
    End Sub

    Private Sub HoodDropDown_DropDownItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles HoodDropDown.DropDownItemClicked
        ' The clicked item's text starts with the area number and a space. For example, "32
        ' Loop" sets gEventArea to 32. "Unknown" has no number and takes its place in the list,
        ' 78, which the query counts as an area above 77.
        Dim strHood As String = e.ClickedItem.Text
        Dim arrEventData() As String
        ' A text with no space gives a one-element array, so index 0 always exists.
        arrEventData = strHood.Split(" ")
        If Not Integer.TryParse(arrEventData(0), gEventArea) Then gEventArea = HoodDropDown.DropDownItems.IndexOf(e.ClickedItem)


    End Sub

    ''' <summary>
    ''' The order matters: getSelectedSQL is called only after GetUserValues has run, and its result
    ''' is passed straight to Pulldata before showSelected draws the outcome.
    ''' </summary>
    Private Sub Button16_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button16.Click
        SetVisSettings()
        CleanMap()
        GetUserValues()
        Pulldata(getSelectedSQL())
        showSelected(True)

    End Sub


    Private Sub tvwEvents_NodeMouseDoubleClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs) Handles tvwEvents.NodeMouseDoubleClick
        Try

            ' The node's tooltip holds comma-separated fields: field 0 is used as the y
            ' coordinate, field 1 as x and field 3 as the label text.
            Dim strEventData As String = e.Node.ToolTipText
            Dim arrEventData() As String
            arrEventData = strEventData.Split(",")
            ' The string is compared as a number, so a first field of 0 or below draws nothing.
            ' Text that is not a number, or a tooltip with fewer than four fields, throws and is
            ' silently ignored by the empty Catch.
            If arrEventData(0) > 0 Then
                ' Draws a filled white circle with radius 4 on the drawing layer, then puts a
                ' white label at the same point.
                AxMap1.DrawCircleEx(MapPrefs.hndDraw, CDbl(arrEventData(1)), CDbl(arrEventData(0)), 4, CUInt(RGB(255, 255, 255)), True)
                AxMap1.AddLabel(MapPrefs.hndDraw, arrEventData(3), CUInt(RGB(255, 255, 255)), CDbl(arrEventData(1)), CDbl(arrEventData(0)))
            End If
        Catch
        End Try
    End Sub


    Private Sub AxMap1_MouseMoveEvent(ByVal sender As System.Object, ByVal e As AxMapWinGIS._DMapEvents_MouseMoveEvent) Handles AxMap1.MouseMoveEvent

        ' Takes the layer at position 0, converts the mouse pixel to map coordinates and tests
        ' only shape 0 of that shapefile. If the pointer is inside it, a tooltip shows for 2000
        ' milliseconds.
        Dim handle As Integer = AxMap1.LayerHandle(0)
        Dim xProj, yProj As Double
        Dim sf As Shapefile
        sf = AxMap1.GetObject(handle)
        AxMap1.PixelToProj(e.x, e.y, xProj, yProj)
        If sf.PointInShape(0, xProj, yProj) Then
            AxMap1.ShowToolTip("Shape 0", 2000)
        End If

    End Sub

    Private Sub tvwFilter_NodeMouseHover(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseHoverEventArgs) Handles tvwFilter.NodeMouseHover
    End Sub

    Private Sub SplitContainer2_Panel1_Paint(ByVal sender As System.Object, ByVal e As System.Windows.Forms.PaintEventArgs) Handles SplitContainer2.Paint
    End Sub

    Private Sub AxMap1_SelectBoxDrag(ByVal sender As System.Object, ByVal e As AxMapWinGIS._DMapEvents_SelectBoxDragEvent) Handles AxMap1.SelectBoxDrag
        ' The box's top-left pixel becomes the filter's longitude and latitude, and the same query
        ' sequence as the search button then runs with them.
        AxMap1.PixelToProj(e.left, e.top, gEventLong, gEventLat)
        SetVisSettings()
        CleanMap()
        GetUserValues()
        Pulldata(getSelectedSQL())
        showSelected(True)
        ' Longitude and area go back to 0 after the query; latitude keeps the value taken from the
        ' box.
        gEventLong = 0
        gEventArea = 0
    End Sub

    Private Sub AxMap1_SelectBoxFinal(ByVal sender As System.Object, ByVal e As AxMapWinGIS._DMapEvents_SelectBoxFinalEvent) Handles AxMap1.SelectBoxFinal
        ' Runs the same steps as the drag handler, this time using the corner of the finished box.
        AxMap1.PixelToProj(e.left, e.top, gEventLong, gEventLat)
        SetVisSettings()
        CleanMap()
        GetUserValues()
        Pulldata(getSelectedSQL())
        showSelected(True)
        gEventLong = 0
        gEventArea = 0
    End Sub

    Private Sub ToolStripButton3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        ' Switches the map's cursor mode to selection.
        AxMap1.CursorMode = tkCursorMode.cmSelection

    End Sub


End Class
