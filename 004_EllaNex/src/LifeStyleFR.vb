''' <summary>
''' Creates or edits the FR schedule entries in the shared Common.FRArray, adding one entry for each
''' checked day box across two sets of seven boxes. On load it looks up the live entry whose id is
''' FRid and fills in its day box and time pickers. On Accept each checked box goes through setFR,
''' which builds the entry in the shared fr field. It rejects the entry if its span overlaps a live
''' FR entry or a WHB time on the same day, and otherwise appends it. A rejection rolls the list and
''' FRid back to their state at the start of Accept; only when every box succeeds is the edited
''' entry flagged bDelete and the dialog closed with OK, while Cancel leaves FRArray as it was.
''' </summary>
Public Class LifeStyleFR
    ''' <summary>
    ''' Id of the entry to edit. New entries take this value and it then moves below every id in
    ''' FRArray, so each entry added in one Accept gets a distinct id.
    ''' </summary>
    Public FRid As Integer = -1
    ''' <summary>
    ''' Working entry: filled from the edited entry on Load, then reused by setFR, which overwrites
    ''' its day, type, times, window, id and bNew before each add.
    ''' </summary>
    Dim fr As Common.FREntry
    ''' <summary>
    ''' List position of the edited entry, or -1 when FRid matched no live entry; Accept only
    ''' appends, so this position stays valid throughout.
    ''' </summary>
    Dim idx As Integer
    ''' <summary>
    ''' Count of FRArray at the start of Accept; RemoveAdded trims the list back to it.
    ''' </summary>
    Dim nAddStart As Integer
    ''' <summary>
    ''' FRid at the start of Accept, restored by RemoveAdded so a failed Accept hands out the same
    ''' ids next time.
    ''' </summary>
    Dim nIDStart As Integer

    Private Sub LifeStyleFR_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' FindFR ignores entries flagged bDelete, so an id that matches only deleted entries opens
        ' the form blank, as for a new entry.
        idx = FindFR(FRid)
        If idx >= 0 Then
            fr = Common.FRArray.Item(idx)
            ' Only the one box matching the stored day and type is checked; any type other than 1
            ' loads into the second set of boxes, which has a single time picker.
            If fr.nType = 1 Then
                Select Case fr.nDay
                    Case 0 ' Sun
                        chkSunRT.Checked = True
                    Case 1 ' Mon
                        chkMonRT.Checked = True
                    Case 2 ' Tue
                        chkTueRT.Checked = True
                    Case 3 ' Wed
                        chkWedRT.Checked = True
                    Case 4 ' Thu
                        chkThuRT.Checked = True
                    Case 5 ' Fri
                        chkFriRT.Checked = True
                    Case 6 ' Sat
                        chkSatRT.Checked = True
                End Select
                dtpRTStart.Value = Common.setTime(fr.StartTime, "11AM")
                dtpRTEnd.Value = Common.setTime(fr.EndTime, "1PM")
            Else
                Select Case fr.nDay
                    Case 0 ' Sun
                        chkSunFT.Checked = True
                    Case 1 ' Mon
                        chkMonFT.Checked = True
                    Case 2 ' Tue
                        chkTueFT.Checked = True
                    Case 3 ' Wed
                        chkWedFT.Checked = True
                    Case 4 ' Thu
                        chkThuFT.Checked = True
                    Case 5 ' Fri
                        chkFriFT.Checked = True
                    Case 6 ' Sat
                        chkSatFT.Checked = True
                End Select
                dtpFT.Value = Common.setTime(fr.StartTime, "12PM")
            End If
        End If
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.Close()
    End Sub

    ''' <summary>
    ''' Adds one entry per checked box. The old entry is marked deleted only after every box has
    ''' been added, and CheckFR leaves it out of the overlap checks by its position.
    ''' </summary>
    Private Sub btnAccept_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnAccept.Click
        ' Must have at least one box checked
        If Not chkSunRT.Checked And Not chkMonRT.Checked _
        And Not chkTueRT.Checked And Not chkWedRT.Checked _
        And Not chkThuRT.Checked And Not chkFriRT.Checked _
        And Not chkSatRT.Checked And Not chkSunFT.Checked _
        And Not chkMonFT.Checked And Not chkTueFT.Checked _
        And Not chkWedFT.Checked And Not chkThuFT.Checked _
        And Not chkFriFT.Checked And Not chkSatFT.Checked _
        Then
            MsgBox("No Days selected.", MsgBoxStyle.OkOnly, "No Selection")
            Exit Sub
        End If

        ' add in the new Days selected
        nAddStart = Common.FRArray.Count
        nIDStart = FRid
        ' Boxes run in a fixed order, type 1 Sunday to Saturday and then type 2, so a later box on
        ' the same day is checked against the entries the earlier boxes just added.
        If chkSunRT.Checked Then
            ' A failed day stops the loop and removes the entries added for earlier boxes.
            If Not setFR(Nothing, 0, 1) Then Exit Sub
        End If
        If chkMonRT.Checked Then
            If Not setFR(Nothing, 1, 1) Then Exit Sub
        End If
        If chkTueRT.Checked Then
            If Not setFR(Nothing, 2, 1) Then Exit Sub
        End If
        If chkWedRT.Checked Then
            If Not setFR(Nothing, 3, 1) Then Exit Sub
        End If
        If chkThuRT.Checked Then
            If Not setFR(Nothing, 4, 1) Then Exit Sub
        End If
        If chkFriRT.Checked Then
            If Not setFR(Nothing, 5, 1) Then Exit Sub
        End If
        If chkSatRT.Checked Then
            If Not setFR(Nothing, 6, 1) Then Exit Sub
        End If
        If chkSunFT.Checked Then
            If Not setFR(Nothing, 0, 2) Then Exit Sub
        End If
        If chkMonFT.Checked Then
            If Not setFR(Nothing, 1, 2) Then Exit Sub
        End If
        If chkTueFT.Checked Then
            If Not setFR(Nothing, 2, 2) Then Exit Sub
        End If
        If chkWedFT.Checked Then
            If Not setFR(Nothing, 3, 2) Then Exit Sub
        End If
        If chkThuFT.Checked Then
            If Not setFR(Nothing, 4, 2) Then Exit Sub
        End If
        If chkFriFT.Checked Then
            If Not setFR(Nothing, 5, 2) Then Exit Sub
        End If
        If chkSatFT.Checked Then
            If Not setFR(Nothing, 6, 2) Then Exit Sub
        End If

        ' delete the old TOD
        Dim frOld As Common.FREntry
        ' The old entry is only flagged, not removed, so it keeps its position; when idx is -1
        ' nothing is flagged and Accept is a pure add.
        If idx >= 0 Then
            frOld = Common.FRArray.Item(idx)
            frOld.bDelete = True
            Common.FRArray.Item(idx) = frOld
        End If
        Me.DialogResult = System.Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    ''' <summary>
    ''' Returns False when the candidate span overlaps any set time of a live WHB entry on the same
    ''' day. WT, HT or BT values of -1 or less are ignored, and each of the others spans from the
    ''' value to the value plus its own window.
    ''' </summary>
    Private Function CheckWHB(ByVal fr As Common.FREntry) As Boolean
        Dim whb As Common.WHBEntry

        For Each w In Common.WHBArray
            whb = CType(w, Common.WHBEntry)
            With whb
                If Not .bDelete Then
                    If .nDay = fr.nDay Then
                        Dim nStartTime As Integer
                        Dim nEndTime As Integer
                        Dim nStartTest As Integer
                        Dim nEndTest As Integer
                        ' find if time conflicts

                        If fr.nType = 1 Then
                            nStartTime = fr.StartTime
                            ' A type 1 span runs from StartTime to EndTime plus Window, so with
                            ' StartTime 100, EndTime 200 and Window 30 it covers 100 to 230.
                            nEndTime = fr.EndTime + fr.Window

                            If .WT > -1 Then
                                nStartTest = .WT
                                nEndTest = .WT + .WTWindow
                                ' The three clauses together catch any overlap, and touching ends
                                ' count too: span 100 to 230 against WT 230 with WTWindow 10 meets
                                ' the second clause, since 100 <= 230 and 230 >= 230.
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If

                            If .HT > -1 Then
                                nStartTest = .HT
                                nEndTest = .HT + .HTWindow
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If

                            If .BT > -1 Then
                                nStartTest = .BT
                                nEndTest = .BT + .BTWindow
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If
                        Else
                            nStartTime = fr.StartTime
                            ' Other types carry EndTime -1 from setFR, so their span is only
                            ' StartTime to StartTime plus Window.
                            nEndTime = fr.StartTime + fr.Window

                            If .WT > -1 Then
                                nStartTest = .WT
                                nEndTest = .WT + .WTWindow
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If

                            If .HT > -1 Then
                                nStartTest = .HT
                                nEndTest = .HT + .HTWindow
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If

                            If .BT > -1 Then
                                nStartTest = .BT
                                nEndTest = .BT + .BTWindow
                                If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                                Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                                Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                    Return False
                                End If
                            End If

                        End If
                    End If
                End If
            End With
        Next
        Return True
    End Function

    ''' <summary>
    ''' Returns the list position of the first entry with this id that is not flagged deleted, or
    ''' -1; deleted entries still count toward positions, so the result indexes FRArray directly.
    ''' </summary>
    Private Function FindFR(ByVal id As Integer) As Integer
        Dim fr As Common.FREntry
        Dim idx As Integer = -1

        For Each w In Common.FRArray
            fr = CType(w, Common.FREntry)
            idx += 1
            With fr
                If .nID = id And .bDelete = False Then
                    Return idx
                End If
            End With
        Next
        Return -1
    End Function

    ''' <summary>
    ''' Builds one entry for the given day and type from the pickers, validates it and appends it.
    ''' On any failure it shows a message, calls RemoveAdded to undo every entry added earlier in
    ''' this Accept, and returns False so the caller stops.
    ''' </summary>
    Private Function setFR(ByVal whb As Common.FREntry, _
                            ByVal nDay As Integer, _
                            ByVal nType As Integer) As Boolean

        fr.nDay = nDay
        fr.nType = nType
        If nType = 1 Then
            ' Only type 1 uses an end time, so only it needs this check; equal start and end times
            ' are rejected too.
            If dtpRTStart.Value >= dtpRTEnd.Value Then
                MsgBox("Start time must be less than End time for Random Testing.", _
                MsgBoxStyle.OkOnly, "Time Error")
                RemoveAdded()
                Return False
            End If
            fr.StartTime = Common.getTime(dtpRTStart.Value)
            fr.EndTime = Common.getTime(dtpRTEnd.Value)
            fr.Window = 30
        Else
            fr.StartTime = Common.getTime(dtpFT.Value)
            ' EndTime -1 marks a single-time entry; CheckFR relies on it to choose where the
            ' candidate span ends.
            fr.EndTime = -1
            fr.Window = 30
        End If
        ' CheckFR skips the entry at idx. On edit that leaves out the entry being replaced, and
        ' entries just added are still checked.
        If Not CheckFR(fr) OrElse Not CheckWHB(fr) Then
            MsgBox("Times overlap or there are conflicts with other Schedules.", _
            MsgBoxStyle.OkOnly, "Conflict")
            RemoveAdded()
            Return False
        End If

        ' add in the new FR
        fr.nID = FRid
        FRid = NextFRid()
        fr.bNew = True
        Common.FRArray.Add(fr)
        Return True
    End Function

    Private Sub RemoveAdded()
        ' Entries appended during this Accept all sit at or after nAddStart, so trimming from the
        ' end removes exactly those.
        While Common.FRArray.Count > nAddStart
            Common.FRArray.RemoveAt(Common.FRArray.Count - 1)
        End While
        FRid = nIDStart
    End Sub

    Private Function NextFRid() As Integer
        ' Starts one below the smaller of FRid and 0, then drops to one below the lowest id in the
        ' list, deleted entries included. Example: FRid 5 with ids 5, 3, -2 starts at -1, stays -1
        ' against 4 and 2, then becomes -3.
        Dim nNext As Integer = Math.Min(FRid, 0) - 1
        For Each w In Common.FRArray
            nNext = Math.Min(nNext, CType(w, Common.FREntry).nID - 1)
        Next
        Return nNext
    End Function

    ''' <summary>
    ''' Returns False when the candidate overlaps a live FR entry on the same day. Here the
    ''' candidate span sits in the Test variables and the listed entry's span in the Time variables,
    ''' the reverse of CheckWHB, but the three-clause check finds any overlap either way. A new
    ''' entry has idx -1, which matches no position, so every live entry is checked.
    ''' </summary>
    Private Function CheckFR(ByVal fr As Common.FREntry) As Boolean
        Dim frT As Common.FREntry
        Dim n As Integer = -1

        For Each w In Common.FRArray
            frT = CType(w, Common.FREntry)
            n += 1
            With frT
                If Not .bDelete And Not n = idx Then
                    Dim nStartTime As Integer
                    Dim nEndTime As Integer
                    Dim nStartTest As Integer
                    Dim nEndTest As Integer
                    ' find if time conflicts

                    nStartTest = fr.StartTime
                    If .nDay = fr.nDay Then
                        If .nType = 1 Then
                            ' A candidate with EndTime -1 ends at StartTime plus Window; otherwise
                            ' it ends at EndTime plus Window, as in CheckWHB.
                            If fr.EndTime = -1 Then
                                nEndTest = fr.StartTime + fr.Window
                            Else
                                nEndTest = fr.EndTime + fr.Window
                            End If
                            nStartTime = .StartTime
                            nEndTime = .EndTime + .Window
                            If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                            Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                            Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                Return False
                            End If
                        Else
                            ' A listed entry that is not type 1 spans only StartTime to StartTime
                            ' plus Window, whatever its stored EndTime.
                            nStartTime = .StartTime
                            nEndTime = .StartTime + .Window
                            If fr.EndTime = -1 Then
                                nEndTest = fr.StartTime + fr.Window
                            Else
                                nEndTest = fr.EndTime + fr.Window
                            End If
                            If (nStartTime >= nStartTest And nEndTime <= nEndTest) _
                            Or (nStartTime <= nStartTest And nEndTime >= nStartTest) _
                            Or (nStartTime <= nEndTest And nEndTime >= nEndTest) Then
                                Return False
                            End If
                        End If
                    End If
                End If
            End With
        Next
        Return True
    End Function
End Class
