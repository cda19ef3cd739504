' Event handlers on the main map form turn menu, button, checkbox and slider input into changes on
' the MapWinGIS map control AxMap1 and on the shared MapPrefs settings. Colour pickers pass a
' colour and a MapPrefs colour field to GetRGB, then call SetAllColors or setAllEventColors to
' redraw. Label items call ShowLayerInfo or ClearLabels for a layer handle, and visibility items
' pass check states to set_LayerVisible. Opacity editing takes two steps: a menu item stores a
' target handle in intNewTransparencyHandle and shows Panel_Opacity, and Button8 later applies the
' slider through SetNewOpacity. Census year boxes replace the tract layer and the
' MapPrefs.hndCensusTract handle that later tract calls use, and other handlers set clustering and
' sequence flags, run the animation timer and export the map image.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports Microsoft.VisualBasic
Imports MapWinGIS
Imports System.Drawing.Drawing2D
Imports System.Math
Imports System.IO

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form


    ''' <summary>
    ''' The current swatch is read from the item's BackColor and handed to getColor. The result goes
    ''' to GetRGB with MapPrefs.MapPrecinctsColor and is written back to the swatch, so the next
    ''' click passes the new colour to getColor. SetAllColors then repaints. The other layer colour
    ''' handlers below repeat this sequence with their own preference field.
    ''' </summary>
    Private Sub ColorToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem1.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem1.BackColor)
        GetRGB(c, MapPrefs.MapPrecinctsColor)
        Me.ColorToolStripMenuItem1.BackColor = c
        Me.SetAllColors()

    End Sub

    ''' <summary>
    ''' Clicks on both ColorToolStripMenuItem2 and ColorToolStripMenuItem3 arrive here, and either
    ''' way the ward colour is edited. Only item 2's BackColor is read and updated.
    ''' </summary>
    Private Sub ColorToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem2.Click, ColorToolStripMenuItem3.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem2.BackColor)
        GetRGB(c, MapPrefs.MapWardColor)
        Me.ColorToolStripMenuItem2.BackColor = c
        Me.SetAllColors()

    End Sub

    Private Sub ColorToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem13.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem13.BackColor)
        GetRGB(c, MapPrefs.MapStreetColor)
        Me.ColorToolStripMenuItem13.BackColor = c
        Me.SetAllColors()

    End Sub


    Private Sub CTAStationsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CTAStationsToolStripMenuItem.Click

    End Sub
    Private Sub tvwFilter_AfterCheck(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFilter.AfterCheck

    End Sub
    Private Sub tvwFilter_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs) Handles tvwFilter.AfterSelect

    End Sub
    Private Sub chkShowNeighborhoodNames_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' The check state is read when the click arrives. When checked, ShowLayerInfo draws labels for
    ''' the precinct shapefile with integer argument 4. When unchecked, every label on the precinct
    ''' layer handle is cleared.
    ''' </summary>
    Private Sub PrecinctNumbersToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles PrecinctNumbersToolStripMenuItem.Click
        If PrecinctNumbersToolStripMenuItem.CheckState = CheckState.Checked Then
            Me.ShowLayerInfo(Me.sfPrecincts, 4, MapPrefs.hndPrecincts, "none")
        Else
            Me.AxMap1.ClearLabels(MapPrefs.hndPrecincts)
        End If

    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.ShowCensusPop2()
    End Sub

    ''' <summary>
    ''' Same toggle pattern for streets, passing integer argument 9 and the text "street names"
    ''' where the other label items pass "none".
    ''' </summary>
    Private Sub NamesToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NamesToolStripMenuItem.Click
        If NamesToolStripMenuItem.CheckState = CheckState.Checked Then
            Me.ShowLayerInfo(Me.sfStreets, 9, MapPrefs.hndStreets, "street names")
        Else
            Me.AxMap1.ClearLabels(MapPrefs.hndStreets)
        End If
    End Sub

    ''' <summary>
    ''' Opens the opacity panel and records the census tract layer handle as the pending target;
    ''' nothing changes on the map until Button8 calls SetNewOpacity. Every Opacity and Transparency
    ''' menu handler below does the same with a different MapPrefs handle, so the last one clicked
    ''' before Button8 decides which layer is changed.
    ''' </summary>
    Private Sub OpacityToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityToolStripMenuItem.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndCensusTract
    End Sub

    ''' <summary>
    ''' Applies the slider to the pending layer: trkopacity.Value is divided by 100 and converted to
    ''' Single, so a slider value of 40 gives 0.4. SetAllTransParency runs next, then the pending
    ''' handle is reset to -1 and the panel is hidden.
    ''' </summary>
    Private Sub SetNewOpacity()
        AxMap1.set_ShapeLayerFillTransparency(intNewTransparencyHandle, CSng(trkopacity.Value / 100))
        SetAllTransParency()
        intNewTransparencyHandle = -1
        Panel_Opacity.Visible = False
    End Sub
    ''' <summary>
    ''' Hides the panel without touching the map and leaves 0 as the pending handle.
    ''' </summary>
    Private Sub btnCancelTransparency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Panel_Opacity.Visible = False
        intNewTransparencyHandle = 0
    End Sub

    Private Sub btnSetTransparency_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub
    Private Sub TransparencyToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndNeighborhoods
    End Sub

    Private Sub TransparencyToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem1.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndCity
    End Sub

    Private Sub TransparencyToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem2.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndPrecincts
    End Sub

    Private Sub OpacityToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityToolStripMenuItem1.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndStreets
    End Sub

    Private Sub OpacityToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityToolStripMenuItem2.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndWards
    End Sub

    Private Sub OpacityToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityToolStripMenuItem3.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndBusinessDistrict
    End Sub

    Private Sub OpacityToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OpacityToolStripMenuItem4.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndParks
    End Sub

    Private Sub TransparencyToolStripMenuItem3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem3.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndForests
    End Sub

    Private Sub TransparencyToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem4.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndWater
    End Sub

    Private Sub TransparencyToolStripMenuItem5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem5.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndLibraries
    End Sub

    Private Sub TransparencyToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem6.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndSchoolDistricts
    End Sub

    Private Sub TransparencyToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TransparencyToolStripMenuItem7.Click
        Panel_Opacity.Visible = True
        intNewTransparencyHandle = MapPrefs.hndCTAStations
    End Sub


    Private Sub ColorToolStripMenuItem15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Business district colour, using the same picker, GetRGB and SetAllColors sequence as the
    ''' precinct handler.
    ''' </summary>
    Private Sub ColorToolStripMenuItem4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem4.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem4.BackColor)
        GetRGB(c, MapPrefs.MapBusinessDistrictColor)
        Me.ColorToolStripMenuItem4.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem7.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem7.BackColor)
        GetRGB(c, MapPrefs.MapForestColor)
        Me.ColorToolStripMenuItem7.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem6.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem6.BackColor)
        GetRGB(c, MapPrefs.MapWaterColor)
        Me.ColorToolStripMenuItem6.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem8.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem8.BackColor)
        GetRGB(c, MapPrefs.MapLibraryColor)
        Me.ColorToolStripMenuItem8.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem9.Click

        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem9.BackColor)
        GetRGB(c, MapPrefs.MapSchoolDistrictColor)
        Me.ColorToolStripMenuItem9.BackColor = c
        Me.SetAllColors()
    End Sub

    ''' <summary>
    ''' The CTA line colour here and the CTA station colour in the next handler follow the same
    ''' sequence with their own MapPrefs fields.
    ''' </summary>
    Private Sub ColorToolStripMenuItem10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem10.Click
        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem10.BackColor)
        GetRGB(c, MapPrefs.MapCTALineColor)
        Me.ColorToolStripMenuItem10.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem11.Click
        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem11.BackColor)
        GetRGB(c, MapPrefs.MapCTAStationColor)
        Me.ColorToolStripMenuItem11.BackColor = c
        Me.SetAllColors()
    End Sub

    Private Sub ListVisibleToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    ''' <summary>
    ''' Each scroll step stores the slider value as the minimum tract population in MapPrefs and
    ''' echoes it on lblPopValue. Nothing is redrawn here, so the value only matters to code that
    ''' later reads CensusTractPopMin.
    ''' </summary>
    Private Sub TrackBar1_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TrackBar1.Scroll
        MapPrefs.CensusTractPopMin = TrackBar1.Value
        lblPopValue.Text = CStr(TrackBar1.Value)
    End Sub

    ''' <summary>
    ''' The CheckState value is passed where a Boolean is expected, so Unchecked (0) hides and
    ''' Checked (1) shows the tract, city and census aggregate layers together.
    ''' EnableToolStripMenuItem is then given the same state so its checkmark matches the group.
    ''' </summary>
    Private Sub FederalToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles FederalToolStripMenuItem.Click
        AxMap1.set_LayerVisible(MapPrefs.hndCensusTract, FederalToolStripMenuItem.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndCity, FederalToolStripMenuItem.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndCensusAggregate, FederalToolStripMenuItem.CheckState)
        Me.EnableToolStripMenuItem.CheckState = FederalToolStripMenuItem.CheckState
    End Sub

    ''' <summary>
    ''' Group toggle for the street, neighborhood, ward, precinct and business district layers. The
    ''' four Show submenu items below are given the same check state so their checkmarks match the
    ''' map.
    ''' </summary>
    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        AxMap1.set_LayerVisible(MapPrefs.hndStreets, ToolStripMenuItem1.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndNeighborhoods, ToolStripMenuItem1.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndWards, ToolStripMenuItem1.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndPrecincts, ToolStripMenuItem1.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndBusinessDistrict, ToolStripMenuItem1.CheckState)

        Me.ShowToolStripMenuItem.CheckState = ToolStripMenuItem1.CheckState
        Me.ShowToolStripMenuItem11.CheckState = ToolStripMenuItem1.CheckState
        Me.ShowToolStripMenuItem1.CheckState = ToolStripMenuItem1.CheckState
        Me.ShowToolStripMenuItem2.CheckState = ToolStripMenuItem1.CheckState
    End Sub

    ''' <summary>
    ''' Group toggle for parks, forests and water, with the three matching Show items set to the
    ''' same state.
    ''' </summary>
    Private Sub ToolStripMenuItem8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem8.Click
        AxMap1.set_LayerVisible(MapPrefs.hndParks, ToolStripMenuItem8.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndForests, ToolStripMenuItem8.CheckState)
        AxMap1.set_LayerVisible(MapPrefs.hndWater, ToolStripMenuItem8.CheckState)

        Me.ShowToolStripMenuItem3.CheckState = ToolStripMenuItem8.CheckState
        Me.ShowToolStripMenuItem4.CheckState = ToolStripMenuItem8.CheckState
        Me.ShowToolStripMenuItem5.CheckState = ToolStripMenuItem8.CheckState


    End Sub

    Private Sub MonthToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Month clustering follows the item's check state converted to Boolean. Year clustering is
    ''' cleared, so at most one of the two flags is True.
    ''' </summary>
    Private Sub MonthToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MonthToolStripMenuItem2.Click
        bClusterByMonth = MonthToolStripMenuItem2.CheckState
        bClusterByYear = False
    End Sub

    ''' <summary>
    ''' One button both starts and stops the animation, and intAnimCounter is reset on either path.
    ''' If the timer is running, it is stopped and bAnimate is cleared. Otherwise visual settings,
    ''' map cleanup, user values and the data pull run in that order, and the timer starts only
    ''' after all four calls return.
    ''' </summary>
    Private Sub ToolStripButton2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripButton2.Click
        Try
            intAnimCounter = 0
            If animTimer.Enabled = True Then
                animTimer.Stop()
                bAnimate = False

            Else
                SetVisSettings()
                Me.CleanMap()
                Me.GetUserValues()
                Me.Pulldata(getSelectedSQL)
                Dim dblInterval As Double
                ' CDbl throws on text that is not a number. That exception lands in the Catch
                ' below and shows the general error box rather than the timing message.
                dblInterval = CDbl(txtAnimRate.Text.Trim())

                ' Zero and negative rates are rejected with a message, and the timer stays
                ' stopped. A valid value is taken as milliseconds, so 250 ticks four times a
                ' second. It is rounded to an Integer on assignment, so 250.6 becomes 251, and
                ' intChunkCounter restarts at 0 for the new run.
                If dblInterval > 0 Then
                    animTimer.Interval = dblInterval
                    intChunkCounter = 0
                    animTimer.Start()
                    bAnimate = True
                Else
                    MsgBox("Invalid animation timing. please check value.")
                End If

            End If
        Catch
            ' Any exception from the preparation calls, the parse or the timer setup ends here
            ' with a single critical message box.
            MsgBox("There was a problem animating, please check your animation settings", MsgBoxStyle.Critical, "Error Encountered")
        End Try
    End Sub

    Private Sub TabPage1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage1.Click

    End Sub

    ''' <summary>
    ''' Year counterpart of the month item: the year flag follows the check state and the month flag
    ''' is cleared.
    ''' </summary>
    Private Sub YearToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles YearToolStripMenuItem1.Click
        bClusterByYear = YearToolStripMenuItem1.CheckState
        bClusterByMonth = False
    End Sub

    ''' <summary>
    ''' The three cluster items below set the flag pair directly to month only, year only, or
    ''' neither.
    ''' </summary>
    Private Sub ClusterByMonthToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClusterByMonthToolStripMenuItem.Click
        bClusterByMonth = True
        bClusterByYear = False
    End Sub

    Private Sub ClusterByYearToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ClusterByYearToolStripMenuItem.Click
        bClusterByMonth = False
        bClusterByYear = True
    End Sub

    Private Sub NoClusterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NoClusterToolStripMenuItem.Click
        bClusterByMonth = False
        bClusterByYear = False
    End Sub

    ''' <summary>
    ''' bSaveSequence mirrors the item's checkmark. The sequence settings panel is opened separately
    ''' by SequenceToolStripMenuItem.
    ''' </summary>
    Private Sub SaveSequenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveSequenceToolStripMenuItem.Click
        If SaveSequenceToolStripMenuItem.CheckState = CheckState.Checked Then
            bSaveSequence = True
        Else
            bSaveSequence = False
        End If
    End Sub

    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        pnlSaveSequenceDia.Visible = False
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub SequenceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SequenceToolStripMenuItem.Click
        pnlSaveSequenceDia.Visible = True
    End Sub

    ''' <summary>
    ''' Checked means the export uses the map's on-screen size, so the width and height boxes are
    ''' disabled. SaveImageToolStripMenuItem_Click reads the same checkbox when it sizes its bitmap.
    ''' </summary>
    Private Sub chkUseScreenDims_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkUseScreenDims.CheckedChanged
        If chkUseScreenDims.CheckState = CheckState.Checked Then
            txtSeqHeight.Enabled = False
            txtSeqWidth.Enabled = False
        Else
            txtSeqHeight.Enabled = True
            txtSeqWidth.Enabled = True
        End If
    End Sub

    ''' <summary>
    ''' Clicking anywhere on the status strip shows the full lblStatus text in a message box.
    ''' </summary>
    Private Sub StatusStrip1_ItemClicked(ByVal sender As System.Object, ByVal e As System.Windows.Forms.ToolStripItemClickedEventArgs) Handles StatusStrip1.ItemClicked
        MsgBox(Me.lblStatus.Text, MsgBoxStyle.Information, "Status detail")
    End Sub

    ''' <summary>
    ''' The JPG, BMP and GIF boxes act as a one-of-three choice: checking one unchecks the other
    ''' two. Unchecking a box raises its own CheckedChanged, but each handler acts only on Checked,
    ''' so the change does not cascade. All three can still end up unchecked.
    ''' </summary>
    Private Sub chkJPG_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkJPG.CheckedChanged
        If chkJPG.CheckState = CheckState.Checked Then
            chkBMP.CheckState = CheckState.Unchecked
            chkGIF.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub chkBMP_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkBMP.CheckedChanged
        If chkBMP.CheckState = CheckState.Checked Then
            chkJPG.CheckState = CheckState.Unchecked
            chkGIF.CheckState = CheckState.Unchecked
        End If
    End Sub

    Private Sub chkGIF_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chkGIF.CheckedChanged
        If chkGIF.CheckState = CheckState.Checked Then
            chkBMP.CheckState = CheckState.Unchecked
            chkJPG.CheckState = CheckState.Unchecked
        End If
    End Sub

    ''' <summary>
    ''' Confirms the sequence dialog by copying the path text into strSequenceLocation. Button5
    ''' closes the same panel without storing the path.
    ''' </summary>
    Private Sub Button6_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button6.Click
        strSequenceLocation = txtSequencPath.Text
        pnlSaveSequenceDia.Visible = False
    End Sub

    ''' <summary>
    ''' Shows or hides only the census tract layer, using the same CheckState-to-Boolean conversion
    ''' as the group toggles. Because census year changes replace hndCensusTract, this acts on
    ''' whichever year is loaded.
    ''' </summary>
    Private Sub ShowToolStripMenuItem13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem13.Click

        AxMap1.set_LayerVisible(MapPrefs.hndCensusTract, ShowToolStripMenuItem13.CheckState)
    End Sub

    ''' <summary>
    ''' Loads the 1970 tract shapefile from the maps folder under strFilePath into the shared
    ''' sfCensusTracts object. If Open fails, the routine exits before any checkbox or layer
    ''' changes, so the previous layer and checkmarks stay as they were.
    ''' </summary>
    Private Sub chk1970Census_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1970Census.Click


        Dim blnSuccess As Boolean
        blnSuccess = sfCensusTracts.Open(strFilePath & "\maps\il031t1970.shp")
        If Not blnSuccess Then
            MsgBox("Could not load map # expected at location: " & strFilePath)
            Exit Sub
        End If

        ' The other year boxes are cleared so that one year remains checked. The 1990 and 2000
        ' handlers clear them after the layer swap instead of before, with the same end state.
        Me.chk1980Census.Checked = False
        Me.chk1990Census.Checked = False
        Me.chk2000Census.Checked = False

        ' The previous year's layer is removed. AddLayer returns a new handle, and storing it in
        ' MapPrefs.hndCensusTract makes later opacity, visibility and colour calls act on the
        ' layer just added.
        AxMap1.RemoveLayer(MapPrefs.hndCensusTract)
        MapPrefs.hndCensusTract = AxMap1.AddLayer(sfCensusTracts, True)
        Me.SetAllColors()

    End Sub

    ''' <summary>
    ''' Same steps as the 1970 handler for the 1980 file: load, clear the other boxes, replace the
    ''' layer, recolour.
    ''' </summary>
    Private Sub chk1980Census_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1980Census.Click
        Dim blnSuccess As Boolean
        blnSuccess = sfCensusTracts.Open(strFilePath & "\maps\il031t1980.shp")
        If Not blnSuccess Then
            MsgBox("Could not load map # expected at location: " & strFilePath)
            Exit Sub
        End If

        Me.chk1970Census.Checked = False
        Me.chk1990Census.Checked = False
        Me.chk2000Census.Checked = False

        AxMap1.RemoveLayer(MapPrefs.hndCensusTract)
        MapPrefs.hndCensusTract = AxMap1.AddLayer(sfCensusTracts, True)
        Me.SetAllColors()
    End Sub

    ''' <summary>
    ''' For the 2000 file, the layer is swapped and recoloured before the other year boxes are
    ''' cleared.
    ''' </summary>
    Private Sub chk2000Census_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk2000Census.Click
        Dim blnSuccess As Boolean
        blnSuccess = sfCensusTracts.Open(strFilePath & "\maps\il031t2000.shp")
        If Not blnSuccess Then
            MsgBox("Could not load map # expected at location: " & strFilePath)
            Exit Sub
        End If


        AxMap1.RemoveLayer(MapPrefs.hndCensusTract)
        MapPrefs.hndCensusTract = AxMap1.AddLayer(sfCensusTracts, True)
        Me.SetAllColors()

        Me.chk1970Census.Checked = False
        Me.chk1980Census.Checked = False
        Me.chk1990Census.Checked = False

    End Sub

    ''' <summary>
    ''' 1990 file, processed in the same order as the 2000 handler.
    ''' </summary>
    Private Sub chk1990Census_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chk1990Census.Click
        Dim blnSuccess As Boolean
        blnSuccess = sfCensusTracts.Open(strFilePath & "\maps\il031t1990.shp")
        If Not blnSuccess Then
            MsgBox("Could not load map # expected at location: " & strFilePath)
            Exit Sub
        End If

        AxMap1.RemoveLayer(MapPrefs.hndCensusTract)
        MapPrefs.hndCensusTract = AxMap1.AddLayer(sfCensusTracts, True)
        Me.SetAllColors()

        Me.chk1970Census.Checked = False
        Me.chk1980Census.Checked = False
        Me.chk2000Census.Checked = False
    End Sub

    Private Sub NamesToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NamesToolStripMenuItem1.Click

    End Sub

    ''' <summary>
    ''' Applies the pending opacity through SetNewOpacity, which also hides the panel.
    ''' </summary>
    Private Sub Button8_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button8.Click

        Me.SetNewOpacity()

    End Sub

    ''' <summary>
    ''' Closes the opacity panel without applying anything. intNewTransparencyHandle keeps the last
    ''' target chosen.
    ''' </summary>
    Private Sub Button7_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button7.Click

        Panel_Opacity.Visible = False
    End Sub


    Private Sub ColorToolStripMenuItem14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem14.Click
        Dim c As Color
        c = Me.getColor(ColorToolStripMenuItem14.BackColor)
        GetRGB(c, MapPrefs.MapCensusTractsColor)
        Me.ColorToolStripMenuItem14.BackColor = c
        Me.SetAllColors()
    End Sub


    ''' <summary>
    ''' Builds a newline-separated list headed "Layers Visible:" with one "position.name" line per
    ''' visible layer, so a visible layer at position 2 yields a line starting "2.". It is shown in
    ''' a single message box. An empty map shows only the heading, because the loop runs zero times.
    ''' </summary>
    Private Sub ListVisibleToolStripMenuItem_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ListVisibleToolStripMenuItem.Click
        Dim strLay As String = ""
        Dim intLayCount As Int16
        strLay = "Layers Visible:" & vbLf

        For intLayCount = 0 To AxMap1.NumLayers - 1

            ' Positions run from 0 below NumLayers; each is turned into its layer's handle, which
            ' differs from the position once a census year has replaced its layer.
            If AxMap1.get_LayerVisible(AxMap1.LayerHandle(intLayCount)) Then
                strLay = strLay & intLayCount & "." & AxMap1.get_LayerName(AxMap1.LayerHandle(intLayCount)) & vbLf
            End If

        Next

        MsgBox(strLay)
    End Sub


    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        pnlSaveSequenceDia.Visible = False
    End Sub

    ''' <summary>
    ''' The folder browser fills the path box only when the user clicks OK. Button6 later stores
    ''' that text as strSequenceLocation.
    ''' </summary>
    Private Sub Button9_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button9.Click

        If FolderBrowserDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            txtSequencPath.Text = FolderBrowserDialog1.SelectedPath
        End If


    End Sub

    Private Sub ShowCTAColorsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowCTAColorsToolStripMenuItem.Click

    End Sub

    ''' <summary>
    ''' Station labels: when checked, ShowLayerInfo runs on the CTA stations shapefile with integer
    ''' argument 1. When unchecked, the station layer's labels are cleared.
    ''' </summary>
    Private Sub NamesToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NamesToolStripMenuItem2.Click
        If Me.NamesToolStripMenuItem2.CheckState = CheckState.Checked Then

            Me.ShowLayerInfo(Me.sfCTAStations, 1, MapPrefs.hndCTAStations, "none")

        Else
            Me.AxMap1.ClearLabels(MapPrefs.hndCTAStations)
        End If
    End Sub

    ''' <summary>
    ''' Forest labels, with integer argument 5.
    ''' </summary>
    Private Sub NameToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NameToolStripMenuItem.Click
        If Me.NameToolStripMenuItem.CheckState = CheckState.Checked Then

            Me.ShowLayerInfo(Me.sfForests, 5, MapPrefs.hndForests, "none")

        Else
            Me.AxMap1.ClearLabels(MapPrefs.hndForests)
        End If
    End Sub

    ''' <summary>
    ''' Also labels the precinct layer, but with integer argument 5 instead of the 4 used by
    ''' PrecinctNumbersToolStripMenuItem. Both items share hndPrecincts, so unchecking either one
    ''' also clears labels placed by the other.
    ''' </summary>
    Private Sub WardNumberbyPrecinctToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WardNumberbyPrecinctToolStripMenuItem.Click
        If WardNumberbyPrecinctToolStripMenuItem.CheckState = CheckState.Checked Then

            Me.ShowLayerInfo(Me.sfPrecincts, 5, MapPrefs.hndPrecincts, "none")

        Else
            Me.AxMap1.ClearLabels(MapPrefs.hndPrecincts)
        End If
    End Sub

    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub


    Private Sub TabPage2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TabPage2.Click

    End Sub



    ''' <summary>
    ''' The event colour buttons (this one and Button11 to Button14) write to the MapPrefs white,
    ''' black, Latino, other and missing colour fields. They call setAllEventColors rather than
    ''' SetAllColors.
    ''' </summary>
    Private Sub Button10_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button10.Click
        Dim c As Color
        c = Me.getColor(Button10.BackColor)
        GetRGB(c, MapPrefs.MapColorWhite)
        Me.Button10.BackColor = c
        Me.setAllEventColors()
    End Sub

    Private Sub tckCensusFact_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tckCensusFact.Scroll

    End Sub

    Private Sub Button15_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)

    End Sub

    Private Sub trkCensusFactors2_Scroll(ByVal sender As System.Object, ByVal e As System.EventArgs)


    End Sub


    ''' <summary>
    ''' Looks for a selected root node of tvwCensusFactors and passes its index, the
    ''' trkCensusFactors2 value and the number 250 to ShowCensusFactor. Only Nodes, the root
    ''' collection, is scanned, so a selected child node is never matched.
    ''' </summary>
    Private Sub btnRetrieveFactor_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Dim i As Integer
        For i = 0 To Me.tvwCensusFactors.Nodes.Count - 1
            If Me.tvwCensusFactors.Nodes(i).IsSelected = True Then
                Me.ShowCensusFactor(i, trkCensusFactors2.Value, 250)
                ' Setting the counter to 150 makes Next move it to 151. That ends the loop
                ' whenever the tree has at most 151 root nodes, so in that case at most one factor
                ' is shown.
                i = 150
            End If

        Next i
    End Sub

    Private Sub tvwCensusFactors_AfterSelect(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeViewEventArgs)

    End Sub

    Private Sub Button11_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button11.Click
        Dim c As Color
        c = Me.getColor(Button11.BackColor)
        GetRGB(c, MapPrefs.MapColorBlack)
        Me.Button11.BackColor = c
        Me.setAllEventColors()
    End Sub

    Private Sub Button12_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button12.Click
        Dim c As Color
        c = Me.getColor(Button12.BackColor)
        GetRGB(c, MapPrefs.MapColorLatino)
        Me.Button12.BackColor = c
        Me.setAllEventColors()
    End Sub

    Private Sub Button13_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button13.Click
        Dim c As Color
        c = Me.getColor(Button13.BackColor)
        GetRGB(c, MapPrefs.MapColorOther)
        Me.Button13.BackColor = c
        Me.setAllEventColors()
    End Sub

    Private Sub Button14_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button14.Click
        Dim c As Color
        c = Me.getColor(Button14.BackColor)
        GetRGB(c, MapPrefs.MapColorMissing)
        Me.Button14.BackColor = c
        Me.setAllEventColors()
    End Sub

    Private Sub ExitToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem.Click
        Me.Close()
    End Sub

    Private Sub tvwCensusFactors_NodeMouseClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.TreeNodeMouseClickEventArgs)

    End Sub

    ''' <summary>
    ''' Copies the map control's on-screen pixels into a bitmap, then saves it in the format chosen
    ''' by the file extension. The copy is made before the save dialog opens, so the image shows the
    ''' map as it looked at the moment of the click.
    ''' </summary>
    Private Sub SaveImageToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SaveImageToolStripMenuItem.Click


        Try
            Dim gScreen As Graphics, gMem As Graphics
            Dim hOld As IntPtr, hdcMem As IntPtr
            Dim bmScreen As Bitmap

            gScreen = AxMap1.CreateGraphics()
            ' The bitmap starts at the map's client size. When chkUseScreenDims is unchecked, it
            ' is replaced by one sized from the width and height boxes, and CInt on non-numeric
            ' text throws into the Catch.
            bmScreen = New Bitmap(AxMap1.ClientRectangle.Width, AxMap1.ClientRectangle.Height, gScreen)
            If chkUseScreenDims.CheckState = CheckState.Unchecked Then
                bmScreen.Dispose()
                bmScreen = New Bitmap(CInt(txtSeqWidth.Text.Trim()), CInt(txtSeqHeight.Text.Trim()), gScreen)
            End If
            gMem = Graphics.FromImage(bmScreen)

            ' get a device context for each image 
            hOld = gScreen.GetHdc()
            ' Both device contexts are taken only after the bitmap is final, because the memory
            ' context belongs to the Graphics created from that bitmap.
            hdcMem = gMem.GetHdc()
            Dim saver As New SaveFileDialog
            ' perform the BitBlt() of the current screen image 
            BitBlt(hdcMem, 0, 0, AxMap1.ClientRectangle.Width, AxMap1.ClientRectangle.Height, hOld, 0, 0, CInt(CopyPixelOperation.SourceCopy))
            ' release our screen image device context 
            gScreen.ReleaseHdc(hOld)

            ' Each GetHdc is released before its Graphics is disposed and before the bitmap is
            ' saved. The copy always covers the map's client size. A custom bitmap smaller than
            ' the map is therefore cropped at the right and bottom, and a larger one keeps
            ' untouched pixels beyond the copied area.
            gMem.ReleaseHdc(hdcMem)
            gScreen.Dispose()
            gMem.Dispose()
            ' Nine filter entries are offered, but the selected filter index is never read. Only
            ' the extension of the chosen file name decides the format.
            saver.Filter = "Bitmap Format (*.bmp)|*.bmp|Emf Format (*.emf)|*.emf|Exif Format (*.exf)|*.exf|Gif Format (*.gif)|*.gif|Icon Format (*.Ico)|*.Ico|JPeg Format (*.jpg)|*.jpg|Png Format (*.png)|*.png|Tiff Format (*.tif)|*.tif|Wmf Format (*.wmf)|*.wmf"
            If saver.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
                Dim strExt As String = IO.Path.GetExtension(saver.FileName)
                Dim iptImg As Imaging.ImageFormat
                ' The extension match is case-insensitive through ToLowerInvariant, so "map.PNG"
                ' saves as PNG. An unknown or missing extension falls back to BMP.
                Select Case strExt.ToLowerInvariant()
                    Case ".bmp" : iptImg = Imaging.ImageFormat.Bmp
                    Case ".emf" : iptImg = Imaging.ImageFormat.Emf
                    Case ".exf" : iptImg = Imaging.ImageFormat.Exif
                    Case ".gif" : iptImg = Imaging.ImageFormat.Gif
                    Case ".ico" : iptImg = Imaging.ImageFormat.Icon
                    Case ".jpg" : iptImg = Imaging.ImageFormat.Jpeg
                    Case ".png" : iptImg = Imaging.ImageFormat.Png
                    Case ".tif" : iptImg = Imaging.ImageFormat.Tiff
                    Case ".wmf" : iptImg = Imaging.ImageFormat.Wmf
                    Case Else : iptImg = Imaging.ImageFormat.Bmp
                End Select

                bmScreen.Save(saver.FileName, iptImg)
            End If
            ' The bitmap and dialog are disposed whether or not the user cancelled. An exception
            ' before this point skips the disposal and shows the error box instead.
            bmScreen.Dispose()
            saver.Dispose()
        Catch
            MsgBox("There was a problem saving your image, please try again", MsgBoxStyle.Critical, "")
        End Try
    End Sub

End Class
