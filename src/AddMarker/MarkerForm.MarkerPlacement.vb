' Decides which marker calls to make around a rectangle bounded by _firstColumnX/_lastColumnX and
' _firstRowY/_lastRowY. It picks one of five marker types by matching a string setting against
' table strings. For each type it stores a size in the shared field _marginSize and goes on only
' when that size is positive. For four of the types, an orientation setting then chooses the
' layout, and two per-type count settings decide how many corner markers are placed and whether an
' edge routine is called. This method only routes coordinates, spacing fields and counts to the
' DodajMarker… and RysujMarkery… routines, so the bounds and spacing fields must already hold
' their values when it runs.
Imports StringResources

Namespace AddMarker
Partial Public Class MarkerForm
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Only reads the four bound fields and the two spacing fields, and only writes _marginSize. If
    ''' the type setting matches none of the five table strings, no branch runs, no marker call is
    ''' made, and _marginSize keeps whatever value it had before.
    ''' </summary>
    Public Sub DodajMarkery()
        ' Select Case tests the type setting against the five table strings in order and runs only
        ' the first match. If two table entries ever held the same text, the later branch could
        ' never run.
        Select Case SpotColorManager.ReadStringSetting(StringTable.GetString(21056))
            Case StringTable.GetString(2988)
                ' The size is stored before the positivity test. A zero or negative reading still
                ' overwrites _marginSize, and that value stays in the field after the method
                ' returns even though nothing is placed.
                _marginSize = SpotColorManager.ReadFloatSetting(StringTable.GetString(13750))

                ' A size of 0 or below skips the whole type, whatever the counts are. For example,
                ' 0.0 places nothing, while 0.5 goes on to the orientation switch.
                If _marginSize > 0 Then
                    ' The orientation key 21158 is shared by types A, B, C and E. Only the values
                    ' 2, 3, 0 and 1 have branches, so any other value places nothing for the type
                    ' even when the size is positive.
                    Select Case SpotColorManager.ReadIntSetting(StringTable.GetString(21158))
                        ' Orientation 2 for type A: count 13504 governs the corners on _firstRowY
                        ' (at _firstColumnX, then _lastColumnX), and count 13462 governs the
                        ' corners on _lastRowY in the same column order.
                        Case 2
                            ' Each count works as a ladder of thresholds. Above 0 places the
                            ' edge's first corner, above 1 places its second corner, and above 2
                            ' also calls the edge routine. For example, a count of 1 gives one
                            ' corner, 2 gives both corners with no edge call, and 5 gives both
                            ' corners plus an edge call that receives 5.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 0 Then
                                Me.DodajMarkerA_LG(_firstColumnX, _firstRowY)
                            End If
                            ' Any count above 1 is also above 0, so the second corner is never
                            ' placed without the first. Both corners for count 13504 are handled
                            ' before count 13462 is looked at.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 1 Then
                                Me.DodajMarkerA_PG(_lastColumnX, _firstRowY)
                            End If
                            ' Count 13462 is tested independently of 13504, so one row can get
                            ' markers while the other gets none. For example, 13504 = 0 and 13462
                            ' = 2 places corners only on _lastRowY.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 0 Then
                                Me.DodajMarkerA_LD(_firstColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 1 Then
                                Me.DodajMarkerA_PD(_lastColumnX, _lastRowY)
                            End If

                            ' Edge calls come only after all four corner checks in this
                            ' orientation. The setting is read again here rather than reusing the
                            ' earlier reads, so each test sees whatever SpotColorManager returns
                            ' at that moment.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 2 Then
                                ' The edge governed by the first count always gets _firstEdgeSpacing.
                                ' The edge governed by the second count always gets _secondEdgeSpacing.
                                ' This pairing holds in every orientation and every mark type
                                ' below.
                                Me.RysujMarkeryAPoziomeGorne(_firstColumnX,
                                                             _firstRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13504)))
                            End If
                            ' Both horizontal edge calls for type A start at _firstColumnX in
                            ' every orientation; only the y argument and the spacing field tell
                            ' the two rows apart.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 2 Then
                                Me.RysujMarkeryAPoziomeDolne(_firstColumnX,
                                                             _lastRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13462)))
                            End If

                        ' Orientation 3 swaps which count drives which row. Count 13462 now
                        ' governs the corners on _firstRowY and count 13504 those on _lastRowY,
                        ' and each row starts at _lastColumnX and then goes to _firstColumnX.
                        Case 3
                            ' Here a count of 1 places only the corner at (_lastColumnX,
                            ' _firstRowY), whereas in orientation 2 a count of 1 gives the
                            ' _firstColumnX corner instead.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 0 Then
                                Me.DodajMarkerA_PG(_lastColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 1 Then
                                Me.DodajMarkerA_LG(_firstColumnX, _firstRowY)
                            End If
                            ' Count 13504 now feeds the corners on _lastRowY, again starting at
                            ' _lastColumnX, so 13504 = 1 gives only (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 0 Then
                                Me.DodajMarkerA_PD(_lastColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 1 Then
                                Me.DodajMarkerA_LD(_firstColumnX, _lastRowY)
                            End If

                            ' The last-row edge here still starts at _firstColumnX and keeps
                            ' _firstEdgeSpacing, because it is driven by count 13504.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 2 Then
                                Me.RysujMarkeryAPoziomeDolne(_firstColumnX,
                                                             _lastRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13504)))
                            End If
                            ' This edge on _firstRowY is called after the edge on _lastRowY, the
                            ' reverse of the call order in orientation 2. In both orientations the
                            ' edge driven by count 13504 is called first.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 2 Then
                                Me.RysujMarkeryAPoziomeGorne(_firstColumnX,
                                                             _firstRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13462)))
                            End If

                        ' Orientation 0 switches from rows to columns. Count 13504 governs the
                        ' corners at _firstColumnX and count 13462 those at _lastColumnX, each
                        ' starting at _lastRowY and then going to _firstRowY.
                        Case 0
                            ' A count 13504 of 1 places only the corner at (_firstColumnX,
                            ' _lastRowY), and a count of 2 adds (_firstColumnX, _firstRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 0 Then
                                Me.DodajMarkerA_LD(_firstColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 1 Then
                                Me.DodajMarkerA_LG(_firstColumnX, _firstRowY)
                            End If
                            ' Count 13462 mirrors the same ladder on _lastColumnX, starting from
                            ' _lastRowY.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 0 Then
                                Me.DodajMarkerA_PD(_lastColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 1 Then
                                Me.DodajMarkerA_PG(_lastColumnX, _firstRowY)
                            End If

                            ' Every vertical edge call in this method passes _lastRowY as its y
                            ' argument, in all orientations and types, so only the x argument
                            ' selects the column.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 2 Then
                                Me.RysujMarkeryAPionoweLewe(_firstColumnX,
                                                            _lastRowY,
                                                            _firstEdgeSpacing,
                                                            SpotColorManager.ReadIntSetting(StringTable.GetString(13504)))
                            End If
                            ' Count 13462 sends the _lastColumnX edge to RysujMarkeryAPionowePrawe
                            ' with _secondEdgeSpacing and the full count, for example 4 when the
                            ' setting is 4.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 2 Then
                                Me.RysujMarkeryAPionowePrawe(_lastColumnX,
                                                             _lastRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13462)))
                            End If

                        ' Orientation 1 mirrors orientation 0 across the columns. Count 13504
                        ' governs the corners at _lastColumnX and count 13462 those at
                        ' _firstColumnX, and here each column starts at _firstRowY and then goes
                        ' to _lastRowY.
                        Case 1
                            ' With count 13504 = 2 this gives corners at (_lastColumnX,
                            ' _firstRowY) and (_lastColumnX, _lastRowY) and no edge call, because
                            ' 2 is not above 2.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 0 Then
                                Me.DodajMarkerA_PG(_lastColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 1 Then
                                Me.DodajMarkerA_PD(_lastColumnX, _lastRowY)
                            End If
                            ' Count 13462 places its first corner at (_firstColumnX, _firstRowY)
                            ' in this orientation, not at _lastRowY as in orientation 0.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 0 Then
                                Me.DodajMarkerA_LG(_firstColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 1 Then
                                Me.DodajMarkerA_LD(_firstColumnX, _lastRowY)
                            End If

                            ' The _firstEdgeSpacing edge is the last column here, because it follows
                            ' count 13504.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13504)) > 2 Then
                                Me.RysujMarkeryAPionowePrawe(_lastColumnX,
                                                             _lastRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13504)))
                            End If
                            ' The _firstColumnX edge gets _secondEdgeSpacing here because count
                            ' 13462 drives it, which is the opposite pairing to orientation 0.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13462)) > 2 Then
                                Me.RysujMarkeryAPionoweLewe(_firstColumnX,
                                                            _lastRowY,
                                                            _secondEdgeSpacing,
                                                            SpotColorManager.ReadIntSetting(StringTable.GetString(13462)))
                            End If


                    End Select
                End If

            ' Type B follows exactly the same layout rules as type A. It has its own size key
            ' 13434, its first count 13366, its second count 13324, and its own B-named corner and
            ' edge routines.
            Case StringTable.GetString(21080)
                ' As with type A, the size is written to _marginSize even when it turns out to be
                ' zero or negative.
                _marginSize = SpotColorManager.ReadFloatSetting(StringTable.GetString(13434))

                If _marginSize > 0 Then

                    ' This reads the same orientation key as type A, so one orientation value
                    ' steers whichever type is selected.
                    Select Case SpotColorManager.ReadIntSetting(StringTable.GetString(21158))
                        ' Orientation 2 for type B: count 13366 governs the corners on _firstRowY
                        ' from _firstColumnX, and count 13324 those on _lastRowY in the same
                        ' order.
                        Case 2
                            ' A count 13366 of 3 passes all three tests: both corners on
                            ' _firstRowY are placed, and then RysujMarkeryBPoziomeGorne is called
                            ' with 3.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 0 Then
                                Me.DodajMarkerB_LG(_firstColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 1 Then
                                Me.DodajMarkerB_PG(_lastColumnX, _firstRowY)
                            End If
                            ' Count 13324 is independent of 13366, so a value of 1 here places
                            ' only (_firstColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 0 Then
                                Me.DodajMarkerB_LD(_firstColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 1 Then
                                Me.DodajMarkerB_PD(_lastColumnX, _lastRowY)
                            End If

                            ' As for type A, the edge routine gets the full setting value, and the
                            ' first-count edge is paired with _firstEdgeSpacing.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 2 Then

                                Me.RysujMarkeryBPoziomeGorne(_firstColumnX,
                                                             _firstRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13366)))


                            End If
                            ' The _lastRowY edge for type B takes _secondEdgeSpacing and the full
                            ' 13324 value, and is called after the _firstRowY edge.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 2 Then
                                Me.RysujMarkeryBPoziomeDolne(_firstColumnX,
                                                             _lastRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13324)))
                            End If

                        ' Orientation 3 for type B: count 13324 governs the corners on _firstRowY
                        ' starting at _lastColumnX, and count 13366 those on _lastRowY, also
                        ' starting at _lastColumnX.
                        Case 3
                            ' A count 13324 of 1 therefore places only (_lastColumnX, _firstRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 0 Then
                                Me.DodajMarkerB_PG(_lastColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 1 Then
                                Me.DodajMarkerB_LG(_firstColumnX, _firstRowY)
                            End If
                            ' Count 13366 now drives the _lastRowY corners, so its ladder begins
                            ' at (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 0 Then
                                Me.DodajMarkerB_PD(_lastColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 1 Then
                                Me.DodajMarkerB_LD(_firstColumnX, _lastRowY)
                            End If

                            ' The _lastRowY edge keeps _firstEdgeSpacing and starts at
                            ' _firstColumnX, even though its first corner was placed at
                            ' _lastColumnX. This edge is called before the _firstRowY edge.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 2 Then
                                Me.RysujMarkeryBPoziomeDolne(_firstColumnX,
                                                             _lastRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13366)))


                            End If
                            ' Count 13324 drives the _firstRowY edge with _secondEdgeSpacing in
                            ' this orientation.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 2 Then
                                Me.RysujMarkeryBPoziomeGorne(_firstColumnX,
                                                             _firstRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13324)))
                            End If

                        ' Orientation 0 for type B: count 13366 governs the _firstColumnX corners
                        ' (from _lastRowY, then _firstRowY), and count 13324 governs the
                        ' _lastColumnX corners in the same row order.
                        Case 0
                            ' A count 13366 of 1 places only (_firstColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 0 Then
                                Me.DodajMarkerB_LD(_firstColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 1 Then
                                Me.DodajMarkerB_LG(_firstColumnX, _firstRowY)
                            End If
                            ' Count 13324 starts its ladder at (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 0 Then
                                Me.DodajMarkerB_PD(_lastColumnX, _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 1 Then
                                Me.DodajMarkerB_PG(_lastColumnX, _firstRowY)
                            End If

                            ' The _firstColumnX edge follows count 13366 with _firstEdgeSpacing,
                            ' starting at _lastRowY like every vertical call.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 2 Then
                                Me.RysujMarkeryBPionoweLewe(_firstColumnX,
                                                            _lastRowY,
                                                            _firstEdgeSpacing,
                                                            SpotColorManager.ReadIntSetting(StringTable.GetString(13366)))
                            End If
                            ' The _lastColumnX edge is driven by count 13324 with
                            ' _secondEdgeSpacing and is called after the _firstColumnX edge.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 2 Then
                                Me.RysujMarkeryBPionowePrawe(_lastColumnX,
                                                             _lastRowY,
                                                             _secondEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13324)))
                            End If

                        ' Orientation 1 for type B: count 13366 governs the _lastColumnX corners
                        ' (from _firstRowY, then _lastRowY), and count 13324 governs the
                        ' _firstColumnX corners in the same order.
                        Case 1
                            ' A count 13366 of 1 places only (_lastColumnX, _firstRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 0 Then
                                Me.DodajMarkerB_PG(_lastColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 1 Then
                                Me.DodajMarkerB_PD(_lastColumnX, _lastRowY)
                            End If
                            ' Count 13324 begins at (_firstColumnX, _firstRowY) here, unlike
                            ' orientation 0 where it began on _lastRowY.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 0 Then
                                Me.DodajMarkerB_LG(_firstColumnX, _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 1 Then
                                Me.DodajMarkerB_LD(_firstColumnX, _lastRowY)
                            End If

                            ' Here the _lastColumnX edge takes count 13366 and _firstEdgeSpacing,
                            ' and it is called first.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13366)) > 2 Then
                                Me.RysujMarkeryBPionowePrawe(_lastColumnX,
                                                             _lastRowY,
                                                             _firstEdgeSpacing,
                                                             SpotColorManager.ReadIntSetting(StringTable.GetString(13366)))
                            End If
                            ' The _firstColumnX edge takes count 13324 and _secondEdgeSpacing.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13324)) > 2 Then
                                Me.RysujMarkeryBPionoweLewe(_firstColumnX,
                                                            _lastRowY,
                                                            _secondEdgeSpacing,
                                                            SpotColorManager.ReadIntSetting(StringTable.GetString(13324)))
                            End If


                    End Select
                End If
            ' Type C uses a single corner routine, DodajMarkerC, and one horizontal and one
            ' vertical edge routine, so which corner or edge is meant is carried entirely by the
            ' arguments.
            Case StringTable.GetString(21086)
                ' Size key 13154 gates type C. The value stays in _marginSize whether or not it is
                ' positive.
                _marginSize = SpotColorManager.ReadFloatSetting(StringTable.GetString(13154))

                If _marginSize > 0 Then

                    ' This is the same orientation key and the same four handled values as types A
                    ' and B; any other value places nothing.
                    Select Case SpotColorManager.ReadIntSetting(StringTable.GetString(21158))
                        Case 2
                            ' For type C, count 13114 is the first count and 13072 is the second,
                            ' and both use the same ladder of thresholds at 0, 1 and 2.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 0 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 1 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13072 places its first corner at (_firstColumnX, _lastRowY) in
                            ' this orientation.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 0 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 1 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _lastRowY)
                            End If

                            ' The first-row edge still gets _firstEdgeSpacing and the last-row edge
                            ' gets _secondEdgeSpacing, even though both go through the same routine.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 2 Then
                                Me.RysujMarkeryCPoziome(_firstColumnX,
                                                        _firstRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13114)))
                            End If
                            ' Both row calls use RysujMarkeryCPoziome and differ only in the y
                            ' argument and the spacing field. Swapping those two arguments would
                            ' exchange which spacing each row receives.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 2 Then
                                Me.RysujMarkeryCPoziome(_firstColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13072)))
                            End If

                        ' Orientation 3 for type C: count 13072 governs the first row, starting at
                        ' _lastColumnX, and count 13114 governs the last row. Here the _secondEdgeSpacing
                        ' edge is drawn before the _firstEdgeSpacing edge.
                        Case 3
                            ' With count 13072 = 1 only (_lastColumnX, _firstRowY) gets a corner,
                            ' and a value of 2 adds (_firstColumnX, _firstRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 0 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 1 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13114 drives the _lastRowY corners, starting at _lastColumnX.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 0 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 1 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _lastRowY)
                            End If

                            ' Count 13072 drives the first-row edge with _secondEdgeSpacing, and the
                            ' block below drives the last-row edge with _firstEdgeSpacing.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 2 Then
                                Me.RysujMarkeryCPoziome(_firstColumnX,
                                                        _firstRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13072)))
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 2 Then
                                Me.RysujMarkeryCPoziome(_firstColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13114)))
                            End If

                        ' Orientation 0 for type C: count 13114 governs the _firstColumnX corners
                        ' (from _lastRowY, then _firstRowY), and count 13072 governs the
                        ' _lastColumnX corners in the same row order.
                        Case 0
                            ' A count 13114 of 1 places only (_firstColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 0 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 1 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13072 begins its ladder at (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 0 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 1 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _firstRowY)
                            End If

                            ' The last-column edge (count 13072, _secondEdgeSpacing) is drawn before the
                            ' first-column edge (count 13114, _firstEdgeSpacing). Both vertical calls
                            ' start at _lastRowY.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 2 Then
                                Me.RysujMarkeryCPionowe(_lastColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13072)))
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 2 Then
                                Me.RysujMarkeryCPionowe(_firstColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13114)))
                            End If

                        ' Orientation 1 for type C: count 13114 governs the _lastColumnX corners
                        ' (from _firstRowY, then _lastRowY), and count 13072 governs the
                        ' _firstColumnX corners in the same order.
                        Case 1
                            ' A count 13114 of 2 gives (_lastColumnX, _firstRowY) and
                            ' (_lastColumnX, _lastRowY) and no vertical edge call.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 0 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 1 Then
                                Me.DodajMarkerC(_lastColumnX,
                                                _lastRowY)
                            End If
                            ' Count 13072 starts at (_firstColumnX, _firstRowY) in this
                            ' orientation.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 0 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 1 Then
                                Me.DodajMarkerC(_firstColumnX,
                                                _lastRowY)
                            End If

                            ' Count 13072 drives the first-column edge with _secondEdgeSpacing. Count
                            ' 13114 drives the last-column edge below with _firstEdgeSpacing.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13072)) > 2 Then
                                Me.RysujMarkeryCPionowe(_firstColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13072)))
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13114)) > 2 Then
                                Me.RysujMarkeryCPionowe(_lastColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13114)))
                            End If

                    End Select
                End If


            ' Type D reads no orientation or count settings. When its size key 13184 gives a
            ' positive value, a single call receives all four bounds.
            Case StringTable.GetString(21092)
                ' As with the other types, the size is stored before it is tested.
                _marginSize = SpotColorManager.ReadFloatSetting(StringTable.GetString(13184))

                If _marginSize > 0 Then
                    ' The call gets both opposite corners at once and none of the spacing fields;
                    ' for example, a size of 0 skips this call entirely.
                    Me.DodajMarkerD(_firstColumnX,
                                    _firstRowY,
                                    _lastColumnX,
                                    _lastRowY)
                End If

            ' Type E repeats the type C layout rules exactly. It has size key 13294, first count
            ' 13254, second count 13212, one corner routine that takes coordinates, and one
            ' routine per edge direction.
            Case StringTable.GetString(21098)
                _marginSize = SpotColorManager.ReadFloatSetting(StringTable.GetString(13294))

                If _marginSize > 0 Then

                    ' This reads the same orientation key; values other than 2, 3, 0 and 1 place
                    ' nothing for type E.
                    Select Case SpotColorManager.ReadIntSetting(StringTable.GetString(21158))
                        ' Orientation 2 for type E: count 13254 governs the _firstRowY corners
                        ' from _firstColumnX, and count 13212 governs the _lastRowY corners.
                        Case 2
                            ' A count 13254 of 3 places (_firstColumnX, _firstRowY) and
                            ' (_lastColumnX, _firstRowY), and then calls RysujMarkeryEPoziome with
                            ' 3.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 0 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 1 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13212 is tested separately, so 13212 = 1 gives only
                            ' (_firstColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 0 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 1 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _lastRowY)
                            End If

                            ' The _firstRowY edge takes count 13254 and _firstEdgeSpacing. Among
                            ' type E's orientations, this is the only one where the first-count
                            ' edge is called before the second.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 2 Then
                                Me.RysujMarkeryEPoziome(_firstColumnX,
                                                        _firstRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13254)))
                            End If
                            ' The _lastRowY edge takes count 13212 and _secondEdgeSpacing,
                            ' starting at _firstColumnX.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 2 Then
                                Me.RysujMarkeryEPoziome(_firstColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13212)))
                            End If

                        ' Orientation 3 for type E: count 13212 governs the _firstRowY corners
                        ' starting at _lastColumnX, and count 13254 governs the _lastRowY corners,
                        ' also starting at _lastColumnX.
                        Case 3
                            ' A count 13212 of 1 places only (_lastColumnX, _firstRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 0 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 1 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13254 begins its ladder at (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 0 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 1 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _lastRowY)
                            End If

                            ' As in type C orientation 3, count 13212 drives the _firstRowY edge
                            ' with _secondEdgeSpacing, and this call comes before the _lastRowY
                            ' edge.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 2 Then
                                Me.RysujMarkeryEPoziome(_firstColumnX,
                                                        _firstRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13212)))
                            End If
                            ' The _lastRowY edge keeps _firstEdgeSpacing because count 13254
                            ' drives it.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 2 Then
                                Me.RysujMarkeryEPoziome(_firstColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13254)))
                            End If

                        ' Orientation 0 for type E: count 13254 governs the _firstColumnX corners
                        ' (from _lastRowY, then _firstRowY), and count 13212 governs the
                        ' _lastColumnX corners in the same order.
                        Case 0
                            ' A count 13254 of 1 places only (_firstColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 0 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 1 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _firstRowY)
                            End If
                            ' Count 13212 starts at (_lastColumnX, _lastRowY).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 0 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _lastRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 1 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _firstRowY)
                            End If

                            ' As in type C, the last-column edge (count 13212, _secondEdgeSpacing) is
                            ' drawn before the first-column edge (count 13254, _firstEdgeSpacing).
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 2 Then
                                Me.RysujMarkeryEPionowe(_lastColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13212)))
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 2 Then
                                Me.RysujMarkeryEPionowe(_firstColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13254)))
                            End If

                        ' Orientation 1 for type E: count 13254 governs the _lastColumnX corners
                        ' (from _firstRowY, then _lastRowY), and count 13212 governs the
                        ' _firstColumnX corners in the same order.
                        Case 1
                            ' A count 13254 of 2 gives (_lastColumnX, _firstRowY) and
                            ' (_lastColumnX, _lastRowY) and no vertical edge call.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 0 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 1 Then
                                Me.DodajMarkerE(_lastColumnX,
                                                _lastRowY)
                            End If
                            ' Count 13212 begins at (_firstColumnX, _firstRowY) in this
                            ' orientation.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 0 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _firstRowY)
                            End If
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 1 Then
                                Me.DodajMarkerE(_firstColumnX,
                                                _lastRowY)
                            End If

                            ' Count 13212 drives the first-column edge with _secondEdgeSpacing. Count
                            ' 13254 drives the last-column edge below with _firstEdgeSpacing.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13212)) > 2 Then
                                Me.RysujMarkeryEPionowe(_firstColumnX,
                                                        _lastRowY,
                                                        _secondEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13212)))
                            End If
                            ' This is the last possible call in the method. After it, control
                            ' leaves both Select blocks and returns with no further work.
                            If SpotColorManager.ReadIntSetting(StringTable.GetString(13254)) > 2 Then
                                Me.RysujMarkeryEPionowe(_lastColumnX,
                                                        _lastRowY,
                                                        _firstEdgeSpacing,
                                                        SpotColorManager.ReadIntSetting(StringTable.GetString(13254)))
                            End If
                    End Select
                End If
        End Select

    End Sub

End Class
End Namespace
