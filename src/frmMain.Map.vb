' Plots homicide event records from the shared DataSet `ds` onto a MapWinGIS map, lists each
' record in the `tvwEvents` tree, animates the records on a timer, and saves the map view as image
' files. `ShowEvents` handles one row: it picks a dot colour or a density colour, draws on the
' drawing layer or the city layer, and writes the record's details to `txtCurrentHomicide` and the
' tree. `btnGetData` and `btnAnimate` load data through the same sequence: `SetVisSettings`,
' `CleanMap`, `GetUserValues`, `Pulldata` and `showSelected`. `animTimer_Tick` then walks the rows
' through the shared `intAnimCounter`, `bKeepDrawing`, `bholdAnim` and `LastMonth`/`LastYear`
' state. The menu handlers toggle layers or pick colours, and the export routines copy the map
' control's pixels with `BitBlt`.
Imports System.Data.OleDb
Imports MapWinGIS
Imports System.IO
Imports System.Drawing.Imaging

Partial Public Class frmMain
    Inherits System.Windows.Forms.Form

#Region "Map functions"

    ''' <summary>
    ''' Draws and lists row `iCurrentRow` of `ds.Tables(strTableName)`. It reports back to
    ''' `animTimer_Tick` through `bKeepDrawing`, which is True when the row was drawn as part of the
    ''' current month or year group. The per-zone counter `arrUsedblock` grows by 5 per event, and
    ''' the red channel is `BaseEventIntensity` plus that count. Once the count reaches 255, or
    ''' `arrUsedBlockR` has latched True, the zone switches to a radius-4 pure-red dot. For example,
    ''' a zone counter starting at 0 reaches 255 on its 51st event and stays on the large dot
    ''' afterwards.
    ''' </summary>
    Private Sub ShowEvents(ByVal iCurrentRow As Integer)
        Dim intZone As Integer
        Dim DotColor As UInteger

        ' Any failure here, such as a null field, a missing column or a code outside a Lookup
        ' array's range, ends this row and lblStatus names it. The tree branch can then be left
        ' partly built, and lblStatus is cleared on success.
        Try
            ' CENTRACT is the zone index into `arrUsedblock` and `arrUsedBlockR`. Zone 0 is never
            ' counted, but it is still used as an index in the intensity tests below.
            intZone = ds.Tables(strTableName).Rows(iCurrentRow).Item("CENTRACT")

            Dim dXOrdinate As Double = ds.Tables(strTableName).Rows(iCurrentRow).Item("XCOORD")
            Dim dYOrdinate As Double = ds.Tables(strTableName).Rows(iCurrentRow).Item("YCOORD")
            ' INJMONTH is held as a Double. It is compared with `LastMonth` for month clustering,
            ' and `arrMonths(dINJMONTH - 1)` maps month 1 to index 0.
            Dim dINJMONTH As Double = ds.Tables(strTableName).Rows(iCurrentRow).Item("INJMONTH")
            Dim dINJYEAR As Integer = ds.Tables(strTableName).Rows(iCurrentRow).Item("INJYEAR")
            Dim dINJDAY As Integer = ds.Tables(strTableName).Rows(iCurrentRow).Item("INJDAY")
            Dim dINJ2DTH As Integer = ds.Tables(strTableName).Rows(iCurrentRow).Item("INJ2DTH")
            Dim dComunityArea As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("COMAREA")
            Dim dWeapon As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("WEAPON")
            Dim dHNbr As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("HOMINEW")
            Dim dInjuryType As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("SYNDROME")
            Dim dDomestic As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("DOMESTIC")
            Dim vicAge As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("VICAGE")
            Dim vicSex As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("VICSEX")
            Dim vicRace As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("VICRACE")
            Dim pvic As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("PRIORVIC")
            Dim of01age As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN1AGE")
            Dim of01Sex As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN1SEX")
            Dim of01Race As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN1R")
            Dim pof01 As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("PRIOROF1")
            Dim sexRac2 As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("SXRAC2")
            Dim ilocation As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("PLACE")
            Dim sexRac3 As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("SXRAC3")
            Dim sexRac4 As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("SXRAC4")
            Dim of02age As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN2AGE")
            Dim of02Sex As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN2SEX")
            Dim of02Race As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("OFN2R")
            Dim pof02 As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("PRIOROF2")
            Dim iRelationship As Int32 = ds.Tables(strTableName).Rows(iCurrentRow).Item("RELATION")

            ' Only the first checked option, in the order offender race, victim race, offender
            ' gender, victim gender, sets `DotColor`. Any code not listed, such as 0 or 9, falls
            ' to the Missing colour. `DotColor` is only drawn in the non-animated branch, and only
            ' when one of these four boxes is checked, so it is never used unset.
            If chkRaceOffender.Checked Then
                If of01Race = 1 Then
                    DotColor = RaceColorWhite
                ElseIf of01Race = 2 Then
                    DotColor = RaceColorBlack
                ElseIf of01Race = 3 Then
                    DotColor = RaceColorLatino
                ElseIf of01Race = 4 Then
                    DotColor = RaceColorOther
                Else
                    DotColor = RaceColorMissing
                End If

            ElseIf chkRaceVictim.Checked Then
                If vicRace = 1 Then
                    DotColor = RaceColorWhite
                ElseIf vicRace = 2 Then
                    DotColor = RaceColorBlack
                ElseIf vicRace = 3 Then
                    DotColor = RaceColorLatino
                ElseIf vicRace = 4 Then
                    DotColor = RaceColorOther
                Else
                    DotColor = RaceColorMissing
                End If

            ElseIf chkGenderOffender.Checked Then
                If of01Sex = 1 Then
                    DotColor = GenderColorMale
                ElseIf of01Sex = 2 Then
                    DotColor = GenderColorFemale
                Else
                    DotColor = GenderColorMissing
                End If

            ElseIf chkGenderVictim.Checked Then
                If vicSex = 1 Then
                    DotColor = GenderColorMale
                ElseIf vicSex = 2 Then
                    DotColor = GenderColorFemale
                Else
                    DotColor = GenderColorMissing
                End If
            End If

            ' Get use block intensity
            If intZone <> 0 Then arrUsedblock(intZone) = arrUsedblock(intZone) + 5

            ' During animation `DotColor` is ignored and every dot uses the zone intensity colour.
            If bAnimate Then
                ' If user wants to cluster events by month
                If bClusterByMonth Then
                    ' A row whose month differs from `LastMonth` is not drawn in this call; it
                    ' only becomes the new `LastMonth` and clears `bKeepDrawing`. A second call on
                    ' the same row then matches and draws it. When the matching row is the last
                    ' one (`maxrows`), `intAnimCounter` resets to 0 so the next tick starts over.
                    If LastMonth = dINJMONTH Then
                        bKeepDrawing = True
                        If arrUsedblock(intZone) < 255 And Not arrUsedBlockR(intZone) Then
                            ' Clustered frames draw on `hndDraw`, not on the city layer, and
                            ' `animTimer_Tick` calls `CleanMap` before each group.
                            AxMap1.DrawCircleEx(MapPrefs.hndDraw, dXOrdinate, dYOrdinate, 3, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 100, 100)), True)
                        Else
                            arrUsedBlockR(intZone) = True
                            AxMap1.DrawCircleEx(MapPrefs.hndDraw, dXOrdinate, dYOrdinate, 4, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 0, 0)), True)

                        End If
                        'First One
                        If iCurrentRow = maxrows Then intAnimCounter = 0
                    Else
                        LastMonth = dINJMONTH
                        Me.bKeepDrawing = False
                    End If
                ElseIf Me.bClusterByYear Then
                    ' Works the same as month clustering, but on INJYEAR and `LastYear`.
                    If LastYear = dINJYEAR Then
                        bKeepDrawing = True
                        If arrUsedblock(intZone) < 255 And Not arrUsedBlockR(intZone) Then
                            AxMap1.DrawCircleEx(MapPrefs.hndDraw, dXOrdinate, dYOrdinate, 3, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 100, 100)), True)
                        Else
                            arrUsedBlockR(intZone) = True
                            AxMap1.DrawCircleEx(MapPrefs.hndDraw, dXOrdinate, dYOrdinate, 4, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 0, 0)), True)

                        End If
                        'First One
                        If iCurrentRow = maxrows Then intAnimCounter = 0
                    Else
                        LastYear = dINJYEAR
                        bKeepDrawing = False
                    End If
                Else
                    'Add to output layer
                    If arrUsedblock(intZone) < 255 And Not arrUsedBlockR(intZone) Then
                        ' With no clustering, animation draws onto the city layer, so dots
                        ' accumulate from tick to tick. `bKeepDrawing` is always True in this
                        ' mode.
                        AxMap1.DrawCircleEx(MapPrefs.hndCity, dXOrdinate, dYOrdinate, 3, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 100, 100)), True)

                    Else
                        arrUsedBlockR(intZone) = True
                        AxMap1.DrawCircleEx(MapPrefs.hndCity, dXOrdinate, dYOrdinate, 4, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 0, 0)), True)
                    End If
                    bKeepDrawing = True
                End If
            Else
                ' Without animation, any checked category box overrides the density colouring, and
                ' every dot then has radius 3.
                If chkGenderOffender.Checked Or chkGenderVictim.Checked Or chkRaceOffender.Checked Or chkRaceVictim.Checked Then
                    AxMap1.DrawCircleEx(MapPrefs.hndCity, dXOrdinate, dYOrdinate, 3, DotColor, True)
                ElseIf arrUsedblock(intZone) < 255 And Not arrUsedBlockR(intZone) Then
                    AxMap1.DrawCircleEx(MapPrefs.hndCity, dXOrdinate, dYOrdinate, 3, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 100, 100)), True)
                Else
                    arrUsedBlockR(intZone) = True
                    AxMap1.DrawCircleEx(MapPrefs.hndCity, dXOrdinate, dYOrdinate, 4, Convert.ToUInt32(RGB(MapPrefs.BaseEventIntensity + arrUsedblock(intZone), 0, 0)), True)
                End If
                ' The label text is the HOMINEW event number, drawn in white and centred on the
                ' point.
                If chkShowEventNbrs.Checked Then AxMap1.AddLabelEx(MapPrefs.hndCity, dHNbr, Convert.ToUInt32(RGB(255, 255, 255)), dXOrdinate, dYOrdinate, MapWinGIS.tkHJustification.hjCenter, 0)
            End If
            ' The display reads "Record#:n of maxrows", where n counts from 0, so the last row
            ' shows "maxrows of maxrows".
            txtCurrentHomicide.Text = "Record#:" & iCurrentRow & " of " & maxrows
            ' INJDAY indexes `Lookup.arrWeekDays`, so the middle part is a weekday name, not a day
            ' number. The year is appended after the literal "/ 19", so an INJYEAR of 95 is shown
            ' as "/ 1995".
            txtCurrentHomicide.Text = txtCurrentHomicide.Text & vbCrLf & " Case: " & vbCrLf & "ID:" & dHNbr & vbCrLf & "Date:" & dINJMONTH & "/" & Lookup.arrWeekDays(dINJDAY) & "/ 19" & dINJYEAR & vbCrLf
            txtCurrentHomicide.Text = txtCurrentHomicide.Text & "Victim:" & vbCrLf
            txtCurrentHomicide.Text = txtCurrentHomicide.Text & "Offendor1:" & vbCrLf

            ' Each call adds a new root node and takes its `Index` to address it, so showing the
            ' same row twice adds a second node. The branch text uses `arrMonths` with the month
            ' minus one.
            Dim nClass As Integer = tvwEvents.Nodes.Add("Event#" & dHNbr & ":" & Lookup.arrMonths(dINJMONTH - 1)).Index
            tvwEvents.Nodes(nClass).Nodes.Add("Event")
            tvwEvents.Nodes(nClass).Nodes.Add("Victim")
            tvwEvents.Nodes(nClass).Nodes.Add("Offendor")
            ' The tooltip is ordered Y first, then X, the community name in parentheses, and the
            ' event number, all separated by commas.
            tvwEvents.Nodes(nClass).ToolTipText = dYOrdinate & "," & dXOrdinate & ",(" & Lookup.arrCommunityArea(dComunityArea) & ")," & dHNbr & ""
            ' Child 0 is Event, 1 is Victim and 2 is Offendor, so Lon and Lat go under the Offendor node.
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Lon:" & dXOrdinate)
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Lat:" & dYOrdinate)


            ' Each detail node indexes a `Lookup` array directly with the raw code from the row.
            tvwEvents.Nodes(nClass).Nodes(0).Nodes.Add("Type:" & Lookup.arrSyndrome(dInjuryType))
            tvwEvents.Nodes(nClass).Nodes(0).Nodes.Add("Location:" & Lookup.arrPlace(ilocation))
            tvwEvents.Nodes(nClass).Nodes(0).Nodes.Add("Relationship:" & Lookup.arrRelation(iRelationship))
            tvwEvents.Nodes(nClass).Nodes(0).Nodes.Add("Weapon:" & Lookup.arrWeapons(dWeapon))
            tvwEvents.Nodes(nClass).Nodes(0).Nodes.Add("Community:" & Lookup.arrCommunityArea(dComunityArea))

            tvwEvents.Nodes(nClass).Nodes(1).Nodes.Add("Age:" & Lookup.AgeRange(vicAge))
            tvwEvents.Nodes(nClass).Nodes(1).Nodes.Add("Sex:" & Lookup.arrGender(vicSex))
            tvwEvents.Nodes(nClass).Nodes(1).Nodes.Add("Race:" & Lookup.arrRace(vicRace))
            tvwEvents.Nodes(nClass).Nodes(1).Nodes.Add("Domestive relationship:" & Lookup.arrDomestic(dDomestic))
            tvwEvents.Nodes(nClass).Nodes(1).Nodes.Add("Prior Offense:" & Lookup.arrORecord(pvic))


            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Age:" & Lookup.AgeRange(of01age))
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Sex:" & Lookup.arrGender(of01Sex))
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Race:" & Lookup.arrRace(of01Race))
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Prior Offenses:" & Lookup.arrORecord(pof01))
            ' SXRAC2 and PRIOROF2 are listed under the same Offendor node as the first offender's
            ' fields.
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Sex-Race offendor 2:" & Lookup.arrSexRace(sexRac2))
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Prior Offenses (offendero 2):" & Lookup.arrORecord(pof02))
            tvwEvents.Nodes(nClass).Nodes(2).Nodes.Add("Sex-Race offendor 3:" & Lookup.arrSexRace(sexRac3))

            lblStatus.Text = ""

        Catch
            ' The message names the row index that failed. Nodes already added for that row stay
            ' in the tree.
            lblStatus.Text = "Could not show record #" & iCurrentRow & ". Please check the data"
        End Try
    End Sub

    Private Sub btnZoomIn_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnZoomIn.Click
        ' Sets the cursor mode so that later clicks on the map zoom in, then refreshes the
        ' control.
        AxMap1.CursorMode = MapWinGIS.tkCursorMode.cmZoomIn
        AxMap1.Update()
    End Sub

    Private Sub btnZoomOut_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnZoomOut.Click
        ' Sets the cursor mode so that later clicks on the map zoom out; unlike zoom in, it does
        ' not call `Update`.
        AxMap1.CursorMode = MapWinGIS.tkCursorMode.cmZoomOut
    End Sub

    Private Sub btnPan_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnPan.Click
        AxMap1.CursorMode = MapWinGIS.tkCursorMode.cmPan
    End Sub

    Private Sub btnFullExtents_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnFullExtents.Click
        ' Zooms out to the combined extents of all loaded layers.
        AxMap1.ZoomToMaxExtents()
    End Sub

    Private Sub ToolStripButton1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
     ToolStripButton1.Click
        ' Acts as a toggle keyed on `SendMouseDown`. Switching on enables mouse-down, mouse-up and
        ' final select-box events, then leaves the cursor mode at `cmNone` with a hand cursor.
        ' Switching off only disables the mouse events and leaves the cursor mode and cursor as
        ' they were.
        If AxMap1.SendMouseDown = False Then
            AxMap1.SendMouseDown = True
            AxMap1.SendMouseUp = True
            AxMap1.CursorMode = MapWinGIS.tkCursorMode.cmSelection
            AxMap1.SendSelectBoxFinal = True
            AxMap1.CursorMode = MapWinGIS.tkCursorMode.cmNone
            AxMap1.Cursor = Windows.Forms.Cursors.Hand
        Else
            AxMap1.SendMouseDown = False
            AxMap1.SendMouseUp = False
        End If
    End Sub

#End Region

    Private Sub btnGetData_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnGetData.Click
        ' `GetUserValues` runs before `getSelectedSQL` is evaluated, so the query is built from
        ' the current form values. `CleanMap` clears the previous drawing before `showSelected`
        ' plots the new rows.
        SetVisSettings()
        CleanMap()
        GetUserValues()
        Pulldata(getSelectedSQL)
        Me.showSelected(True)
    End Sub

    ''' <summary>
    ''' Fires for each interval while `btnAnimate_Click` has the timer running. A counter past
    ''' `maxrows` wraps to row 0 on a cleared map.
    ''' </summary>
    Private Sub animTimer_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles _
    animTimer.Tick
        'Animate events
        If intAnimCounter > maxrows Then
            intAnimCounter = 0
            CleanMap()
        End If

        ' Each clustered tick starts from a clean map, so only one month or year group is visible
        ' at a time.
        If Me.bClusterByMonth Or bClusterByYear Then
            'Clean Map
            CleanMap()
            ShowEvents(intAnimCounter)
            If bKeepDrawing Then
                ' Draws the rest of the current month or year group in one tick, from the row after
                ' the one just drawn. When ShowEvents reports the group ended, the next tick resumes
                ' after that row, and setting i past maxrows ends the loop.
                For i As Integer = intAnimCounter + 1 To maxrows
                    Me.ShowEvents(i)
                    If Not bKeepDrawing Then
                        intAnimCounter = i + 1
                        i = maxrows + 1
                        ' `bholdAnim` makes later ticks keep `intAnimCounter` in place when a row
                        ' starts a new group. That row is then drawn on the next tick because
                        ' `LastMonth` or `LastYear` already matches it.
                        bholdAnim = True
                    End If
                Next i
            ElseIf Me.bholdAnim Then
                'Wait to keep drawing

            Else
                'reset holder
                bholdAnim = False
                ' This branch runs when the row only recorded a new month or year and no hold is
                ' set, so the counter moves past it.
                CleanMap()
                intAnimCounter += 1
            End If
        Else
            ' The counter is incremented after drawing, so a fresh start at 0 shows row 0 first.
            ShowEvents(intAnimCounter)
            intAnimCounter += 1
        End If

        ' One image per tick. intChunkCounter restarts at 0 on every animation start, so a rerun
        ' overwrites seq0.jpg and onward inside the folder strSequenceLocation.
        If bSaveSequence Then
            ' With `strSequenceLocation` "C:\out" and `intChunkCounter` 3, the file is
            ' "C:\out\seq3.jpg". The `.jpg` name is used whatever format `ExportImages` picks from
            ' the check boxes.
            ExportImages(IO.Path.Combine(strSequenceLocation, "seq" & intChunkCounter & ".jpg"))
            intChunkCounter += 1
        End If
    End Sub

    ''' <summary>
    ''' Acts as a start/stop toggle. Both paths first reset `intAnimCounter` and clear the map, so
    ''' stopping also clears the drawn events.
    ''' </summary>
    Private Sub btnAnimate_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        intAnimCounter = 0
        CleanMap()
        If animTimer.Enabled Then
            animTimer.Stop()
            bAnimate = False
            Return
        End If


        ' Uses the same load sequence as `btnGetData_Click`, so each start re-queries the data
        ' with the current settings.
        SetVisSettings()
        CleanMap()
        GetUserValues()
        Pulldata(getSelectedSQL)
        showSelected(True)

        intChunkCounter = 0

        ' The Windows Forms timer raises `Tick` on the UI thread, which is busy until this handler
        ' returns. Setting `bAnimate` after `Start` therefore still takes effect before the first
        ' tick.
        animTimer.Start()
        bAnimate = True
    End Sub

#Region "Map Canvas Controls"

    Private Sub EnableToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        ' `CheckState` converts to Boolean, so `Unchecked` (0) hides the layer while `Checked` (1)
        ' or `Indeterminate` (2) shows it. The following menu handlers follow the same pattern,
        ' each for its own layer handle.
        AxMap1.LayerVisible(MapPrefs.hndCity) = EnableToolStripMenuItem.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        AxMap1.LayerVisible(MapPrefs.hndPrecincts) = ShowToolStripMenuItem.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem1_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem1.Click
        AxMap1.LayerVisible(MapPrefs.hndWards) = ShowToolStripMenuItem1.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem2_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem2.Click
        AxMap1.LayerVisible(MapPrefs.hndBusinessDistrict) = ShowToolStripMenuItem2.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem3_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem3.Click
        AxMap1.LayerVisible(MapPrefs.hndParks) = ShowToolStripMenuItem3.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem4.Click
        AxMap1.LayerVisible(MapPrefs.hndForests) = ShowToolStripMenuItem4.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem5.Click
        AxMap1.LayerVisible(MapPrefs.hndWater) = ShowToolStripMenuItem5.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem6_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem6.Click
        AxMap1.LayerVisible(MapPrefs.hndLibraries) = ShowToolStripMenuItem6.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem7_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem7.Click
        AxMap1.LayerVisible(MapPrefs.hndSchoolDistricts) = ShowToolStripMenuItem7.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem8_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem8.Click
        AxMap1.LayerVisible(MapPrefs.hndCTALines) = ShowToolStripMenuItem8.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem9_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem9.Click
        AxMap1.LayerVisible(MapPrefs.hndCTAStations) = ShowToolStripMenuItem9.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem10_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem10.Click
        ' This item only adds or clears the neighbourhood labels. The visibility of the
        ' neighbourhood layer itself is not changed.
        If ShowToolStripMenuItem10.CheckState = Windows.Forms.CheckState.Checked Then ShowNeighborhoodNames() Else AxMap1.ClearLabels(MapPrefs.hndNeighborhoods)
    End Sub

    Private Sub ShowToolStripMenuItem11_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem11.Click
        AxMap1.LayerVisible(MapPrefs.hndStreets) = ShowToolStripMenuItem11.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem14_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem14.Click
        AxMap1.LayerVisible(MapPrefs.hndLandmarks) = ShowToolStripMenuItem14.CheckState
    End Sub

    Private Sub ToolStripMenuItem4_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem4.Click
        AxMap1.LayerVisible(MapPrefs.hndCensusAggregate) = ToolStripMenuItem4.CheckState
    End Sub

    Private Sub ShowToolStripMenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs)
        'Transparent Show Properties

    End Sub

#End Region

#Region " Export pictures "

    ''' <summary>
    ''' Captures the map control into a bitmap and saves it to `strFileName`. `animTimer_Tick` calls
    ''' it once per frame when `bSaveSequence` is set.
    ''' </summary>
    Private Sub ExportImages(ByVal strFileName As String)
        Try
            Dim pic As Graphics
            pic = AxMap1.CreateGraphics

            ' image to paint in
            Dim mapImage As System.Drawing.Image
            ' The three-argument `Bitmap` constructor takes its resolution from the map's
            ' `Graphics`, so the saved file matches the screen DPI.
            mapImage = New Bitmap(AxMap1.ClientRectangle.Width, AxMap1.ClientRectangle.Height, pic)

            ' With custom dimensions, the size text boxes go through `CInt`, so empty or
            ' non-numeric text throws into the `Catch`. `BitBlt` below still copies only the map's
            ' client size. A larger bitmap therefore receives the map in its top-left corner, and
            ' a smaller one gets a cropped view.
            If Me.chkUseScreenDims.CheckState = CheckState.Unchecked Then
                mapImage.Dispose()
                mapImage = New Bitmap(CInt(Me.txtSeqWidth.Text.Trim()), CInt(Me.txtSeqHeight.Text.Trim()), pic)
            End If

            ' graphics to paint bitmap
            Dim destGraphics As Graphics
            destGraphics = Graphics.FromImage(mapImage)

            ' get the device contexts of the map and of the bitmap
            Dim hDC As IntPtr
            ' While an HDC is held, GDI+ calls on that `Graphics` fail, so each handle is released
            ' before its `Graphics` is disposed.
            hDC = pic.GetHdc
            Dim DestDeviceContext As IntPtr
            DestDeviceContext = destGraphics.GetHdc

            ' Blt the bits to the same dc
            ' (you could BLT it elsewhere here or copy the bitmap to the clipboard)
            BitBlt(DestDeviceContext, 0, 0, AxMap1.ClientRectangle.Width, AxMap1.ClientRectangle.Height, hDC, 0, 0, CInt(CopyPixelOperation.SourceCopy))

            pic.ReleaseHdc(hDC)
            destGraphics.ReleaseHdc(DestDeviceContext)
            pic.Dispose()
            destGraphics.Dispose()

            Dim imgFormat As ImageFormat
            ' The first checked format wins, in the order JPG, BMP, GIF; with none checked the
            ' image is saved as JPEG.
            If chkJPG.Checked Then
                imgFormat = ImageFormat.Jpeg
            ElseIf chkBMP.Checked Then
                imgFormat = ImageFormat.Bmp
            ElseIf chkGIF.Checked Then
                imgFormat = ImageFormat.Gif
            Else
                imgFormat = ImageFormat.Jpeg
            End If

            mapImage.Save(strFileName, imgFormat)
            mapImage.Dispose()
            lblStatus.Text = ""

        Catch
            ' An invalid size, an unwritable folder or a save error ends up here. The caller still
            ' advances `intChunkCounter`, so the sequence numbering skips the failed frame.
            lblStatus.Text = "Could not save sequence. Please check settings"
        End Try
    End Sub

    ''' <summary>
    ''' Captures the map before the save dialog opens, so the dialog cannot appear in the copied
    ''' pixels. The user then picks the file name and format.
    ''' </summary>
    Private Sub btnSavePicture_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles _
    btnSavePicture.Click

        Dim pic As Graphics = Me.AxMap1.CreateGraphics
        Dim mapImage As New Drawing.Bitmap(Me.AxMap1.ClientRectangle.Width, Me.AxMap1.ClientRectangle.Height, pic)
        Dim destGraphics As Graphics = Graphics.FromImage(mapImage)
        Dim hDC As IntPtr = pic.GetHdc
        Dim DestDeviceContext As IntPtr = destGraphics.GetHdc
        Dim dialog As New SaveFileDialog

        ' Blt the bits to the same dc
        ' (you could BLT it elsewhere here or copy the bitmap to the clipboard)
        BitBlt(DestDeviceContext, 0, 0, Me.AxMap1.ClientRectangle.Width, Me.AxMap1.ClientRectangle.Height, hDC, 0, 0, CInt(CopyPixelOperation.SourceCopy))

        pic.ReleaseHdc(hDC)
        destGraphics.ReleaseHdc(DestDeviceContext)
        pic.Dispose()
        destGraphics.Dispose()

        ' Each filter entry pairs a description with one extension, which the `Select Case` below
        ' maps back to an `ImageFormat`.
        dialog.Filter = "Bitmap Format (*.bmp)|*.bmp|Emf Format (*.emf)|*.emf|Exif Format (*.exf)|*.exf|Gif Format (*.gif)|*.gif|Icon Format (*.Ico)|*.Ico|JPeg Format (*.jpg)|*.jpg|Png Format (*.png)|*.png|Tiff Format (*.tif)|*.tif|Wmf Format (*.wmf)|*.wmf"

        If dialog.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then
            mapImage.Dispose()
            dialog.Dispose()
            Exit Sub
        End If

        Dim exten As String
        Dim imagefmt As ImageFormat

        ' The extension is lower-cased, so "map.JPG" saves as JPEG. An extension outside the list,
        ' such as ".jpeg", saves bitmap data under the name as given.
        exten = IO.Path.GetExtension(dialog.FileName)
        Select Case exten.ToLower
            Case ".bmp"
                imagefmt = ImageFormat.Bmp
            Case ".emf"
                imagefmt = ImageFormat.Emf
            Case ".exf"
                imagefmt = ImageFormat.Exif
            Case ".gif"
                imagefmt = ImageFormat.Gif
            Case ".ico"
                imagefmt = ImageFormat.Icon
            Case ".jpg"
                imagefmt = ImageFormat.Jpeg
            Case ".png"
                imagefmt = ImageFormat.Png
            Case ".tif"
                imagefmt = ImageFormat.Tiff
            Case ".wmf"
                imagefmt = ImageFormat.Wmf
            Case Else
                imagefmt = ImageFormat.Bmp
        End Select

        mapImage.Save(dialog.FileName, imagefmt)
        mapImage.Dispose()
        dialog.Dispose()
    End Sub

#End Region

#Region " Color tool strip menus "

    ''' <summary>
    ''' Opens a colour dialog seeded with the menu item's current back colour, and passes the result
    ''' with `MapPrefs.MapColor` to `Lookup.GetRGB`. If the user cancels, the original colour is
    ''' passed on unchanged and `SetAllColors` still runs.
    ''' </summary>
    Private Sub ColorToolStripMenuItem_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem.Click
        Dim iRGB As System.Drawing.Color
        iRGB = Me.getColor(ColorToolStripMenuItem.BackColor)
        Lookup.GetRGB(iRGB, MapPrefs.MapColor)
        Me.ColorToolStripMenuItem.BackColor = iRGB
        SetAllColors()
    End Sub

    Private Sub ColorToolStripMenuItem12_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem12.Click
        Dim iRGB As System.Drawing.Color
        iRGB = Me.getColor(ColorToolStripMenuItem12.BackColor)
        ' Works the same as the map colour item, but for `MapPrefs.MapNeighborhoodsColor`.
        Lookup.GetRGB(iRGB, MapPrefs.MapNeighborhoodsColor)
        Me.ColorToolStripMenuItem12.BackColor = iRGB
        SetAllColors()
    End Sub
    ''' <summary>
    ''' Returns the colour picked in a modal `ColorDialog`, or `cOriginal` when the dialog is closed
    ''' without OK. `AllowFullOpen` and `AnyColor` let the user go beyond the basic palette.
    ''' </summary>
    Private Function getColor(ByRef cOriginal As System.Drawing.Color) As System.Drawing.Color
        Dim MyDialog As New ColorDialog
        ' Allows custom colors
        MyDialog.AllowFullOpen = True
        ' Allows the user to get more colors
        MyDialog.AnyColor = True
        ' prompts user
        If MyDialog.ShowDialog() = Windows.Forms.DialogResult.OK Then
            Return MyDialog.Color
        End If
        Return cOriginal
    End Function

    Private Sub ColorToolStripMenuItem5_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles ColorToolStripMenuItem5.Click
        Dim iRGB As System.Drawing.Color
        iRGB = Me.getColor(ColorToolStripMenuItem5.BackColor)
        ' Works the same as the map colour item, but for `MapPrefs.MapParkColor`.
        Lookup.GetRGB(iRGB, MapPrefs.MapParkColor)
        Me.ColorToolStripMenuItem5.BackColor = iRGB
        SetAllColors()
    End Sub

#End Region

End Class
