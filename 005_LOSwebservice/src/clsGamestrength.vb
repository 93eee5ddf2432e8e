''' <summary>
''' Computes power-play and shorthanded counts for both teams of a game report and writes them into
''' the report's team entries. The constructor does all the work in a fixed order. First it groups
''' each offender's simultaneous 2- and 5-minute penalties into numbered parts of a combination.
''' Next it cancels penalties that both teams received at one gametime, trying two cancellation
''' variants and keeping the one that leaves fewer penalty groups. Last it replays the game second
''' by second with one out list per team. The private search helpers read homePenalties,
''' awayPenalties and the out lists, so they only work after the constructor has built those. The
''' per-penalty flags hasBeenAdded and isSearchSource change meaning from phase to phase, and each
''' phase resets the ones it needs before use.
''' </summary>
Public Class clsGamestrength
    ''' <summary>
    ''' Final home penalties left after simultaneous penalties are cancelled. The replay and its
    ''' search helpers take pending penalties from here, and during the replay hasBeenAdded marks
    ''' those already started.
    ''' </summary>
    Public homePenalties As List(Of clsPenalty)
    ''' <summary>
    ''' Away counterpart of homePenalties, filled and read in the same way.
    ''' </summary>
    Public awayPenalties As List(Of clsPenalty)
    ''' <summary>
    ''' Every 2- and 5-minute penalty after grouping, each carrying its kombiTyp and partNr. The
    ''' members of one group are appended one after another with the search source first, and the
    ''' same-time search of the cancellation phase reads this list.
    ''' </summary>
    Public preSortPenalties As List(Of clsPenalty)
    ''' <summary>
    ''' zwischenListeHome and zwischenListeAway hold the penalties of both teams that share one
    ''' gametime while that group is being cancelled. Both are rebuilt for each such group.
    ''' </summary>
    Public zwischenListeHome As List(Of clsPenalty)
    Public zwischenListeAway As List(Of clsPenalty)
    ''' <summary>
    ''' Filled with the report's goals, split by scoring team. The replay reads the report's goal
    ''' list directly rather than these lists.
    ''' </summary>
    Public homeGoals As List(Of clsGoal)
    Public awayGoals As List(Of clsGoal)
    ''' <summary>
    ''' Source of goals, penalties and the current game time, and the target of the computed
    ''' power-play and shorthanded counts.
    ''' </summary>
    Public report As CompleteGameReport
    ''' <summary>
    ''' Penalties being served at the current replay second, in start order. The head and the
    ''' last entry are checked for expiry.
    ''' </summary>
    Public listPlayersOutHome As List(Of clsPenalty)
    ''' <summary>
    ''' Away counterpart of listPlayersOutHome, read and changed in the same way during the replay.
    ''' </summary>
    Public listPlayersOutAway As List(Of clsPenalty)
    ''' <summary>
    ''' Scratch holder for the result of the most recent penalty search; it is replaced on every
    ''' search.
    ''' </summary>
    Private zeitgleichePenalties As List(Of clsPenalty)

    ''' <summary>
    ''' Creates an instance with no report and no lists; only the other constructor runs the
    ''' calculation.
    ''' </summary>
    Public Sub New()
    End Sub
    ''' <summary>
    ''' Runs the whole calculation in four steps: filtering to 2- and 5-minute penalties, grouping
    ''' each offender's simultaneous penalties, cancelling penalties given to both sides at one
    ''' time, and a second-by-second replay that counts power plays. It sets kombiTyp, partNr,
    ''' calcStartTime and calcEndTime on the penalties of report.penalties and writes four counts
    ''' per team into report.HomeTeam and report.AwayTeam. The replay runs from second 0 up to and
    ''' including the report's current game time.
    ''' </summary>
    Public Sub New(gamereport As CompleteGameReport)
        '1. Build list of all Penalties and Goals
        Dim deb As Boolean = True
        Debug.WriteLine("START--------------------------------------------------------------------")


        homeGoals = New List(Of clsGoal)
        awayGoals = New List(Of clsGoal)
        homePenalties = New List(Of clsPenalty)
        awayPenalties = New List(Of clsPenalty)
        report = gamereport
        preSortPenalties = New List(Of clsPenalty)

        ' Each goal lands in exactly one list, chosen by scoredByHomeTeam.
        For Each gl As clsGoal In report.goals
            If gl.scoredByHomeTeam Then
                homeGoals.Add(gl)
            Else
                awayGoals.Add(gl)
            End If
        Next

        'preselct penalties only with 2 and 5 min
        For Each pn In report.penalties
            ' Resets every working flag so that results of an earlier run on the same report do
            ' not carry over. A value of -1 in calcStartTime or calcEndTime means the replay has
            ' not started or ended that penalty.
            pn.hasBeenAdded = False
            pn.isCoincidentalUp = False
            pn.isCoincidentalDown = False
            pn.partNr = 0
            pn.influencesGS = True
            pn.isSearchSource = False
            pn.kombiTyp = ""
            pn.calcStartTime = -1
            pn.calcEndTime = -1
            ' Any length other than 120 or 300 seconds is marked as already added, which keeps it
            ' out of grouping and out of every later list, and influencesGS is set False. A
            ' 600-second penalty, for example, is skipped from here on.
            If pn.penaltyLengthSeconds <> 120 And pn.penaltyLengthSeconds <> 300 Then
                pn.hasBeenAdded = True
                pn.influencesGS = False
            End If
        Next

        Debug.WriteLine(report.penalties.Count.ToString & " penalties in CALRAFEN")
        '2. Arrange Penalties in GroupPart1,2,3
        For Each pen In report.penalties 'Add 5 min and look for coincidentals

            ' Majors are grouped before minors, so every combination containing a 5-minute penalty
            ' has a major as part 1, and the later 2-minute pass cannot pick up those partners
            ' again. isSearchSource keeps the source out of its own search result.
            If pen.hasBeenAdded = False And pen.penaltyLengthSeconds = 300 Then 'new 5min Penalty found
                pen.isSearchSource = True
                zeitgleichePenalties = New List(Of clsPenalty)
                ' Returns the other penalties of the same team, offender and gametime that are
                ' still unadded, in report order.
                zeitgleichePenalties = Me.searchPenaltiesAt(pen.gametime, pen.isHomeTeam, pen.offender)
                ' No partner gives a single major with kombiTyp "5" and partNr left at 0. A partNr
                ' of 0 later marks a penalty that cannot be split.
                If zeitgleichePenalties.Count = 0 Then
                    pen.hasBeenAdded = True

                    pen.kombiTyp = "5"
                    preSortPenalties.Add(pen)
                End If
                ' With one partner, the type is named by the partner's length: 120 gives "5+2" and
                ' anything else gives "5+5". The partner becomes part 2.
                If zeitgleichePenalties.Count = 1 Then
                    If zeitgleichePenalties.Item(0).penaltyLengthSeconds = 120 Then
                        pen.kombiTyp = "5+2"
                        zeitgleichePenalties.Item(0).kombiTyp = "5+2"
                    Else
                        pen.kombiTyp = "5+5"
                        zeitgleichePenalties.Item(0).kombiTyp = "5+5"
                    End If
                    pen.partNr = 1
                    zeitgleichePenalties.Item(0).partNr = 2
                    pen.hasBeenAdded = True
                    preSortPenalties.Add(pen)
                    zeitgleichePenalties.Item(0).hasBeenAdded = True
                    preSortPenalties.Add(zeitgleichePenalties.Item(0))
                End If
                ' Two partners of equal length give "5+2+2" or "5+5+5", with the partners as parts
                ' 2 and 3 in report order. With three or more partners none of these branches
                ' runs, so the whole group stays unadded and out of preSortPenalties.
                If zeitgleichePenalties.Count = 2 Then
                    If zeitgleichePenalties.Item(0).penaltyLengthSeconds = zeitgleichePenalties.Item(1).penaltyLengthSeconds Then
                        Select Case zeitgleichePenalties.Item(0).penaltyLengthSeconds
                            Case 120
                                pen.kombiTyp = "5+2+2"
                                zeitgleichePenalties.Item(0).kombiTyp = "5+2+2"
                                zeitgleichePenalties.Item(1).kombiTyp = "5+2+2"
                            Case Else
                                pen.kombiTyp = "5+5+5"
                                zeitgleichePenalties.Item(0).kombiTyp = "5+5+5"
                                zeitgleichePenalties.Item(1).kombiTyp = "5+5+5"
                        End Select
                        pen.partNr = 1
                        zeitgleichePenalties.Item(0).partNr = 2
                        zeitgleichePenalties.Item(1).partNr = 3
                        pen.hasBeenAdded = True
                        preSortPenalties.Add(pen)
                        zeitgleichePenalties.Item(0).hasBeenAdded = True
                        preSortPenalties.Add(zeitgleichePenalties.Item(0))
                        zeitgleichePenalties.Item(1).hasBeenAdded = True
                        preSortPenalties.Add(zeitgleichePenalties.Item(1))
                    Else
                        'MAJOR IS UNIQUE
                        If zeitgleichePenalties.Item(0).penaltyLengthSeconds = 300 Then
                            Select Case zeitgleichePenalties.Item(1).penaltyLengthSeconds
                                Case 120
                                    pen.kombiTyp = "5+5+2"
                                    zeitgleichePenalties.Item(0).kombiTyp = "5+5+2"
                                    zeitgleichePenalties.Item(1).kombiTyp = "5+5+2"

                                Case Else
                                    pen.kombiTyp = "5+5+5"
                                    zeitgleichePenalties.Item(0).kombiTyp = "5+5+5"
                                    zeitgleichePenalties.Item(1).kombiTyp = "5+5+5"
                            End Select
                            pen.partNr = 1
                            zeitgleichePenalties.Item(0).partNr = 2
                            zeitgleichePenalties.Item(1).partNr = 3
                            pen.hasBeenAdded = True
                            preSortPenalties.Add(pen)
                            zeitgleichePenalties.Item(0).hasBeenAdded = True
                            preSortPenalties.Add(zeitgleichePenalties.Item(0))
                            zeitgleichePenalties.Item(1).hasBeenAdded = True
                            preSortPenalties.Add(zeitgleichePenalties.Item(1))
                        End If

                        ' Mirror of the branch above for a search that returned the minor first.
                        ' The part numbers are swapped so the major stays part 2.
                        If zeitgleichePenalties.Item(1).penaltyLengthSeconds = 300 Then
                            Select Case zeitgleichePenalties.Item(0).penaltyLengthSeconds
                                Case 120

                                    pen.kombiTyp = "5+5+2"
                                    zeitgleichePenalties.Item(0).kombiTyp = "5+5+2"
                                    zeitgleichePenalties.Item(1).kombiTyp = "5+5+2"

                                Case Else
                                    pen.kombiTyp = "5+5+5"
                                    zeitgleichePenalties.Item(0).kombiTyp = "5+5+5"
                                    zeitgleichePenalties.Item(1).kombiTyp = "5+5+5"
                            End Select
                            pen.partNr = 1
                            zeitgleichePenalties.Item(0).partNr = 3
                            zeitgleichePenalties.Item(1).partNr = 2
                            pen.hasBeenAdded = True
                            preSortPenalties.Add(pen)
                            zeitgleichePenalties.Item(0).hasBeenAdded = True
                            preSortPenalties.Add(zeitgleichePenalties.Item(0))
                            zeitgleichePenalties.Item(1).hasBeenAdded = True
                            preSortPenalties.Add(zeitgleichePenalties.Item(1))
                        End If

                    End If

                End If

            End If
        Next
        ' This pass runs after all majors are grouped, so majors already placed in a combination
        ' are no longer found. A 2-minute source gets "2", "2+2" or "2+2+2", with the partners
        ' numbered 2 and 3 in report order.
        For Each pen In report.penalties 'Add 2 min and look for coincidentals
            If pen.hasBeenAdded = False And pen.penaltyLengthSeconds = 120 Then 'new 2min Penalty found
                pen.isSearchSource = True
                zeitgleichePenalties = Me.searchPenaltiesAt(pen.gametime, pen.isHomeTeam, pen.offender)
                If zeitgleichePenalties.Count = 0 Then
                    pen.hasBeenAdded = True
                    pen.kombiTyp = "2"
                    preSortPenalties.Add(pen)
                End If
                If zeitgleichePenalties.Count = 1 Then
                    pen.kombiTyp = "2+2"
                    zeitgleichePenalties.Item(0).kombiTyp = "2+2"
                    pen.hasBeenAdded = True
                    pen.partNr = 1
                    preSortPenalties.Add(pen)
                    zeitgleichePenalties.Item(0).hasBeenAdded = True
                    zeitgleichePenalties.Item(0).partNr = 2
                    preSortPenalties.Add(zeitgleichePenalties.Item(0))

                End If
                If zeitgleichePenalties.Count = 2 Then
                    Debug.WriteLine("2+2+2")
                    pen.kombiTyp = "2+2+2"
                    zeitgleichePenalties.Item(0).kombiTyp = "2+2+2"
                    zeitgleichePenalties.Item(1).kombiTyp = "2+2+2"
                    pen.hasBeenAdded = True
                    pen.partNr = 1
                    preSortPenalties.Add(pen)
                    zeitgleichePenalties.Item(0).hasBeenAdded = True
                    zeitgleichePenalties.Item(0).partNr = 2
                    preSortPenalties.Add(zeitgleichePenalties.Item(0))
                    zeitgleichePenalties.Item(1).hasBeenAdded = True
                    zeitgleichePenalties.Item(1).partNr = 3
                    preSortPenalties.Add(zeitgleichePenalties.Item(1))
                End If

            End If
        Next

        Debug.WriteLine(preSortPenalties.Count.ToString & " in preSortPenalties")

        '3. subtract Goals and Penalties from each other
        zeitgleichePenalties = New List(Of clsPenalty)

        ' The flags are reused for the cancellation step. Here hasBeenAdded means the penalty
        ' already belongs to a same-time group, and the Up and Down markers record the two
        ' cancellation variants.
        For Each pen In preSortPenalties
            pen.hasBeenAdded = False
            pen.isSearchSource = False
            pen.isCoincidentalUp = False
            pen.isCoincidentalDown = False
            pen.alreadyCountedUp = False
            pen.alreadyCountedDown = False
        Next


        homePenalties.Clear()
        awayPenalties.Clear()

        'Deliver Now built HomePenalties and Away Penalties to calculate GS over the match


        For Each pen In preSortPenalties
            ' Each unassigned penalty starts a group together with every other unassigned penalty
            ' of either team that has the same gametime. The source is flagged so the search skips
            ' it, and every member is flagged so it can neither start nor join another group.
            If pen.hasBeenAdded = False Then
                zwischenListeHome = New List(Of clsPenalty)
                zwischenListeAway = New List(Of clsPenalty)
                If pen.isHomeTeam Then
                    pen.hasBeenAdded = True
                    pen.isSearchSource = True
                    zwischenListeHome.Add(pen)
                Else
                    pen.hasBeenAdded = True
                    pen.isSearchSource = True
                    zwischenListeAway.Add(pen)
                End If
                zeitgleichePenalties = Me.searchPenaltiesAtSameTime(pen.gametime)
                Debug.WriteLine("Found " & zeitgleichePenalties.Count.ToString & " zeitgleiche Penalties")

                For Each zg In zeitgleichePenalties
                    If zg.isHomeTeam Then
                        zg.hasBeenAdded = True
                        zwischenListeHome.Add(zg)
                    Else
                        zg.hasBeenAdded = True
                        zwischenListeAway.Add(zg)
                    End If
                Next
                ' The counts of majors and minors per side in this group decide how many penalties
                ' cancel each other. For example, one major on each side cancels both of them.
                Dim hm As Integer = 0 'majors home
                Dim aw As Integer = 0 'majors away
                For Each zh In zwischenListeHome
                    If zh.penaltyLengthSeconds = 300 Then
                        hm = hm + 1
                    End If
                Next
                For Each za In zwischenListeAway
                    If za.penaltyLengthSeconds = 300 Then
                        aw = aw + 1
                    End If
                Next

                Dim mnh As Integer = 0 'minors home
                Dim mna As Integer = 0 'minors away
                For Each zh In zwischenListeHome
                    If zh.penaltyLengthSeconds = 120 Then
                        mnh = mnh + 1
                    End If
                Next
                For Each za In zwischenListeAway
                    If za.penaltyLengthSeconds = 120 Then
                        mna = mna + 1
                    End If
                Next
                Dim i As Integer
                '3c) UP-UP: Handle Majors

                Debug.WriteLine("UP/UP " & (hm - aw).ToString)
                ' Up variant for majors. When home has fewer majors, every home major is cancelled
                ' together with as many away majors, preferring single "5" penalties, then
                ' two-part and then three-part combinations. For example, one home major against
                ' an away "5" and an away "5+2" cancels the away "5" and leaves the "5+2" whole.
                Select Case (hm - aw)
                    Case Is < 0
                        i = hm
                        While i > 0
                            i = i - 1
                            For Each ah In zwischenListeHome

                                If ah.penaltyLengthSeconds = 300 Then 'Entferne Home jetzt
                                    ah.isCoincidentalUp = True
                                End If

                            Next
                            ' isSuccess stops the fallback searches once an away major has been
                            ' cancelled, so each pass of the While cancels at most one away major.
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeAway
                                If a.penaltyLengthSeconds = 300 And a.kombiTyp = "5" And a.isCoincidentalUp = False Then
                                    a.isCoincidentalUp = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2" Or a.kombiTyp = "5+5") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "5+5+5") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If


                        End While
                    ' Equal major counts cancel every major of both teams; with no majors on
                    ' either side nothing changes.
                    Case Is = 0
                        'both 0

                        For Each ah In zwischenListeHome

                            If ah.penaltyLengthSeconds = 300 Then 'Entferne Home jetzt
                                ah.isCoincidentalUp = True
                            End If

                        Next

                        For Each aa As clsPenalty In zwischenListeAway
                            If aa.penaltyLengthSeconds = 300 Then
                                aa.isCoincidentalUp = True
                            End If
                        Next
                    ' Mirror case with more home majors: aw home majors are cancelled in the same
                    ' preference order, and every away major is cancelled.
                    Case Is > 0
                        i = aw
                        While i > 0
                            i = i - 1
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeHome
                                If a.penaltyLengthSeconds = 300 And a.kombiTyp = "5" And a.isCoincidentalUp = False Then
                                    a.isCoincidentalUp = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2" Or a.kombiTyp = "5+5") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "5+5+5") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            ' Away has the fewer majors in this case, so all of them are
                            ' cancelled.
                            For Each aa As clsPenalty In zwischenListeAway
                                If aa.penaltyLengthSeconds = 300 Then
                                    aa.isCoincidentalUp = True

                                End If
                            Next

                        End While
                End Select

                '3b) UP-UP: Handle Minors
                Select Case (mnh - mna)
                    ' Up variant for minors, following the same pattern as for majors: single "2"
                    ' first, then "5+2" or "2+2", then the three-part types. This keeps whole
                    ' combinations running where possible.
                    Case < 0
                        i = mnh
                        While i > 0
                            i = i - 1
                            For Each ah In zwischenListeHome
                                If ah.penaltyLengthSeconds = 120 Then 'Entferne Home jetzt
                                    ah.isCoincidentalUp = True
                                End If
                            Next
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeAway
                                If a.penaltyLengthSeconds = 120 And a.kombiTyp = "2" And a.isCoincidentalUp = False Then 'Es kann nur eine 2+2 von der anderen Mannschaft geben, die noch nicht verrechnet wurde
                                    a.isCoincidentalUp = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then 'try a 2+2 or 5+2
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2" Or a.kombiTyp = "2+2") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "2+2+2") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If

                        End While
                    ' Equal minor counts cancel every minor of both teams.
                    Case Is = 0
                        For Each ah In zwischenListeHome
                            If ah.penaltyLengthSeconds = 120 Then 'Entferne Home jetzt
                                ah.isCoincidentalUp = True
                            End If
                        Next
                        For Each aa As clsPenalty In zwischenListeAway
                            If aa.penaltyLengthSeconds = 120 Then
                                aa.isCoincidentalUp = True
                            End If
                        Next
                    ' Mirror case with more home minors: mna home minors are cancelled in the Up
                    ' preference order, and every away minor is cancelled.
                    Case Is > 0
                        i = mna
                        While i > 0
                            i = i - 1
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeHome
                                If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "2") And a.isCoincidentalUp = False Then
                                    a.isCoincidentalUp = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2" Or a.kombiTyp = "2+2") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "2+2+2") And a.isCoincidentalUp = False Then
                                        a.isCoincidentalUp = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            For Each aa As clsPenalty In zwischenListeAway
                                If aa.penaltyLengthSeconds = 120 Then
                                    aa.isCoincidentalUp = True
                                End If
                            Next

                        End While
                End Select

                'BOTH SIDES' PENALTIES HAVE BEEN CHECKED FOR MATCHUPS. NOW CHECK FOR GOALS LEFT!

                Dim gcntH, gcntA, pcntH, pcntA As Integer
                ' Tally for the Up variant per side. gcnt counts each group that still has an
                ' uncancelled part once. pcnt counts the uncancelled parts of combinations that
                ' were only partly cancelled.
                gcntH = 0
                gcntA = 0
                pcntH = 0
                pcntA = 0
                For Each penH In zwischenListeHome
                    If Not penH.isCoincidentalUp Then
                        ' The call below sets alreadyCountedUp on every part of this group, so the
                        ' other parts of the same combination add nothing. A "5+2" left whole
                        ' raises gcntH by 1, not 2.
                        If Not penH.alreadyCountedUp Then
                            gcntH = gcntH + 1 'add only once
                        End If
                        flagAllAsAlreadyCountedUp(zwischenListeHome, penH.offender, penH.gametime, penH.kombiTyp)

                        ' A single penalty with partNr 0 cannot be split, so it adds nothing to
                        ' pcntH.
                        If penH.partNr = 0 Then
                            Continue For
                        Else
                            ' A split combination counts once for each of its remaining parts. A
                            ' "5+2+2" with only part 2 cancelled adds 2, because parts 1 and 3
                            ' each fail the completeness test.
                            If Not isPenaltyCompleteUp(zwischenListeHome, penH.offender, penH.gametime, penH.kombiTyp) Then
                                pcntH = pcntH + 1
                            End If
                        End If
                    End If

                Next
                For Each penA In zwischenListeAway
                    If Not penA.isCoincidentalUp Then
                        If Not penA.alreadyCountedUp Then
                            gcntA = gcntA + 1 'add only once
                        End If
                        flagAllAsAlreadyCountedUp(zwischenListeAway, penA.offender, penA.gametime, penA.kombiTyp)


                        ' Same rule as for home: single penalties skip the split count.
                        If penA.partNr = 0 Then
                            Continue For
                        Else
                            If Not isPenaltyCompleteUp(zwischenListeAway, penA.offender, penA.gametime, penA.kombiTyp) Then
                                pcntA = pcntA + 1
                            End If
                        End If

                    End If

                Next
                Debug.WriteLine("Ergebnis UP/UP:" & gcntH.ToString & "/" & gcntA.ToString & "--" & pcntH.ToString & "/" & pcntA.ToString)

                '3c) DOWN-DOWN Handle Majors:
                For Each ah In zwischenListeHome 'Zwischenliste als Heimliste interpretieren und einfach 2 oder 5min variieren
                    ' The Down variant starts with no cancellations and uses the same counts hm,
                    ' aw, mnh and mna, but reverses the preference. It cancels parts of three-part
                    ' combinations first and single penalties last.
                    ah.isCoincidentalDown = False
                Next
                For Each ah In zwischenListeAway 'Zwischenliste als Heimliste interpretieren und einfach 2 oder 5min variieren
                    ah.isCoincidentalDown = False
                Next
                Debug.WriteLine("DOWN-DOWN " & (hm - aw).ToString)
                ' In the Up example of one home major against an away "5" and "5+2", this variant
                ' cancels the major of the "5+2". That leaves the away single "5" and the "2" of
                ' the now split combination.
                Select Case (hm - aw)
                    Case Is < 0
                        i = hm
                        While i > 0
                            i = i - 1
                            For Each ah In zwischenListeHome
                                If ah.penaltyLengthSeconds = 300 Then
                                    ah.isCoincidentalDown = True
                                End If
                            Next

                            ' As in the Up variant, each pass cancels at most one away major, here
                            ' searching three-part types first.
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeAway
                                If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "5+5+5") And a.isCoincidentalDown = False Then
                                    a.isCoincidentalDown = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2" Or a.kombiTyp = "5+5") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                        End While
                    Case Is = 0
                        'Beide Seiten 5er sind beide jeweils kickable
                        For Each ah In zwischenListeHome
                            If ah.penaltyLengthSeconds = 300 Then 'Entferne Home jetzt
                                ah.isCoincidentalDown = True

                            End If
                        Next
                        For Each ax In zwischenListeAway
                            If ax.penaltyLengthSeconds = 300 Then
                                ax.isCoincidentalDown = True

                            End If
                        Next


                    ' Mirror case with more home majors: aw home majors are cancelled with
                    ' three-part types first, and every away major is cancelled.
                    Case Is > 0
                        i = aw
                        While i > 0
                            i = i - 1
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeHome
                                If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "5+5+5") And a.isCoincidentalDown = False Then
                                    a.isCoincidentalDown = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5+2" Or a.kombiTyp = "5+5") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 300 And (a.kombiTyp = "5") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            For Each aa As clsPenalty In zwischenListeAway
                                If aa.penaltyLengthSeconds = 300 Then
                                    aa.isCoincidentalDown = True
                                End If
                            Next

                        End While
                End Select

                '3b) DOWN-DOWn Handle Minors
                Debug.WriteLine("DIFF MINOR" & (mnh - mna).ToString)

                ' Minor cancellation for the Down variant tries parts of "5+2+2", "5+5+2" and
                ' "2+2+2" first, then "5+2" or "2+2", and single "2" last.
                Select Case (mnh - mna)
                    Case < 0
                        i = mnh
                        While i > 0
                            i = i - 1
                            For Each ah In zwischenListeHome 'Zwischenliste als Heimliste interpretieren und einfach 2 oder 5min variieren
                                If ah.penaltyLengthSeconds = 120 Then
                                    ah.isCoincidentalDown = True

                                End If
                            Next
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeAway
                                If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "2+2+2") And a.isCoincidentalDown = False Then 'Es kann nur eine 2+2 von der anderen Mannschaft geben
                                    a.isCoincidentalDown = True
                                    Debug.WriteLine("KICKING FROM " & a.kombiTyp & "," & a.offender.ToString)
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then 'try a 2+2 or 5+2
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2" Or a.kombiTyp = "2+2") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeAway
                                    If a.penaltyLengthSeconds = 120 And a.kombiTyp = "2" And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If

                        End While
                    Case Is = 0
                        'Beide Seiten 2er sind beide jeweils kickable
                        For Each ah In zwischenListeHome
                            If ah.penaltyLengthSeconds = 120 Then 'Entferne Home jetzt
                                ah.isCoincidentalDown = True
                            End If
                        Next
                        For Each ax In zwischenListeAway
                            If ax.penaltyLengthSeconds = 120 Then
                                ax.isCoincidentalDown = True
                            End If
                        Next
                    ' Mirror case with more home minors: mna home minors are cancelled with
                    ' three-part types first, and every away minor is cancelled.
                    Case Is > 0
                        i = mna
                        While i > 0
                            i = i - 1
                            Dim isSuccess As Boolean = False
                            For Each a As clsPenalty In zwischenListeHome
                                If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2+2" Or a.kombiTyp = "5+5+2" Or a.kombiTyp = "2+2+2") And a.isCoincidentalDown = False Then
                                    a.isCoincidentalDown = True
                                    isSuccess = True
                                    Exit For
                                End If
                            Next
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 120 And (a.kombiTyp = "5+2" Or a.kombiTyp = "2+2") And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            If isSuccess = False Then
                                For Each a As clsPenalty In zwischenListeHome
                                    If a.penaltyLengthSeconds = 120 And a.kombiTyp = "2" And a.isCoincidentalDown = False Then
                                        a.isCoincidentalDown = True
                                        isSuccess = True
                                        Exit For
                                    End If
                                Next
                            End If
                            For Each aa As clsPenalty In zwischenListeAway
                                If aa.penaltyLengthSeconds = 120 Then
                                    aa.isCoincidentalDown = True
                                End If
                            Next

                        End While
                End Select


                ' Same tally as for the Up variant, read from the Down markers and the
                ' alreadyCountedDown flags.
                Dim gcntHDown, gcntADown, pcntHDown, pcntADown As Integer
                gcntHDown = 0
                gcntADown = 0
                pcntHDown = 0
                pcntADown = 0
                For Each penH In zwischenListeHome
                    If Not penH.isCoincidentalDown Then
                        If Not penH.alreadyCountedDown Then
                            gcntHDown = gcntHDown + 1 'add only once
                        End If
                        flagAllAsAlreadyCountedDown(zwischenListeHome, penH.offender, penH.gametime, penH.kombiTyp)
                        ' Single penalties cannot be split, so they skip the split count in this
                        ' tally too.
                        If penH.partNr = 0 Then
                            Continue For
                        Else
                            If Not isPenaltyCompleteDown(zwischenListeHome, penH.offender, penH.gametime, penH.kombiTyp) Then
                                pcntHDown = pcntHDown + 1
                            End If
                        End If

                    End If
                Next
                For Each penA In zwischenListeAway
                    If Not penA.isCoincidentalDown Then
                        If Not penA.alreadyCountedDown Then
                            gcntADown = gcntADown + 1 'add only once
                        End If
                        flagAllAsAlreadyCountedDown(zwischenListeAway, penA.offender, penA.gametime, penA.kombiTyp)
                        If penA.partNr = 0 Then
                            Continue For
                        Else
                            If Not isPenaltyCompleteDown(zwischenListeAway, penA.offender, penA.gametime, penA.kombiTyp) Then
                                pcntADown = pcntADown + 1
                            End If
                        End If


                    End If
                Next
                Debug.WriteLine("Ergebnis DOWN/DOWN:" & gcntHDown.ToString & "/" & gcntADown.ToString & "--" & pcntHDown.ToString & "/" & pcntADown.ToString)

                'Decide how to use
                Dim penDiff As Integer = (gcntH + gcntA) - (gcntHDown + gcntADown) 'if up -up 0 and down-down <>0 then decide by down-down
                Dim useUpUp As Boolean
                Select Case penDiff
                    Case Is < 0
                        useUpUp = True
                    Case Is = 0 'both are 0
                        ' On equal group counts, the variant with fewer parts of split
                        ' combinations wins, and Up wins a full tie.
                        Dim majorDiff As Integer = (pcntH + pcntA) - (pcntHDown + pcntADown)
                        Select Case majorDiff
                            Case Is <= 0
                                useUpUp = True
                            Case Is > 0
                                useUpUp = False
                        End Select
                    Case Is > 0
                        useUpUp = False
                End Select

                ' Only the uncancelled penalties of the chosen variant go into the final lists.
                ' hasBeenAdded is reset so the replay can start them.
                For Each pk In zwischenListeHome
                    If Not pk.isCoincidentalUp And useUpUp Then 'UP-UP
                        pk.hasBeenAdded = False
                        homePenalties.Add(pk)
                        Debug.WriteLine("HOME PENALTY @" & pk.gametime.ToString & " by " & pk.offender.ToString & "," & pk.kombiTyp & "/" & (pk.penaltyLengthSeconds / 60).ToString & "min")
                    End If
                    If Not pk.isCoincidentalDown And Not useUpUp Then 'DOWN DOWN
                        pk.hasBeenAdded = False
                        homePenalties.Add(pk)
                        Debug.WriteLine("HOME PENALTY @" & pk.gametime.ToString & " by " & pk.offender.ToString & "," & pk.kombiTyp & "/" & (pk.penaltyLengthSeconds / 60).ToString & "min")
                    End If
                Next
                For Each pg In zwischenListeAway
                    If Not pg.isCoincidentalUp And useUpUp Then 'UP-UP
                        pg.hasBeenAdded = False
                        awayPenalties.Add(pg)
                        Debug.WriteLine("AWAY PENALTY @" & pg.gametime.ToString & " by " & pg.offender.ToString & "," & pg.kombiTyp & "/" & (pg.penaltyLengthSeconds / 60).ToString & "min")
                    End If
                    If Not pg.isCoincidentalDown And Not useUpUp Then 'DOWN DOWN
                        pg.hasBeenAdded = False
                        awayPenalties.Add(pg)
                        Debug.WriteLine("AWAY PENALTY @" & pg.gametime.ToString & " by " & pg.offender.ToString & "," & pg.kombiTyp & "/" & (pg.penaltyLengthSeconds / 60).ToString & "min")
                    End If
                Next

            End If
        Next
        Debug.WriteLine("PENALTIES READY AS HOME/AWAY: " & homePenalties.Count.ToString & ":" & awayPenalties.Count.ToString)

        '4. Compute PP-PK etc. by converging the two Penalty Lists with the Penalty out list
        '  Second by second of the match

        Dim sek As Integer
        Dim gtime As Integer
        sek = 0

        ' Replay length in seconds from the report's current game time; for example, "12:34" gives
        ' 754.
        gtime = getSecFromTimeAbs(gamereport.gamedata.currentGameTime)
        listPlayersOutHome = New List(Of clsPenalty)
        listPlayersOutAway = New List(Of clsPenalty)


        'Define all Variables to use:
        Dim ppSucHome, ppOppHome, pkSucHome, pkOppHome, ppSucAway, ppOppAway, pkSucAway, pkOppAway As Integer
        ' These references are reused for each search. A result whose gametime is -1 means nothing
        ' was found.
        Dim searchPenalty, outPenalty, foundPenalty As New clsPenalty

        Dim mostRecentGoal As Integer
        Dim combiFound As Boolean

        'Build output String Builder to debug all computations
        Dim dbgBuilder As New System.Text.StringBuilder

        ' The order inside each second matters: expiries first so freed slots are visible, then
        ' follow-up parts of combinations, then goals, then newly called penalties. A penalty
        ' called in the same second as a goal is therefore not yet in the out list when the goal's
        ' power-play condition is checked.
        For sek = 0 To gtime
            ' 0 means no goal this second, 1 a home goal and 2 an away goal; with several goals in
            ' one second the last one counts. It keeps a strength change caused by that goal from
            ' counting as a new opportunity.
            mostRecentGoal = 0
            dbgBuilder.AppendLine("COMPUTING @" & getMMSSfromSec(sek) & "(=" & sek.ToString & " sek)")

            ' Away players out minus home players out, taken before this second's changes. A
            ' positive value means more away players are out.
            Dim oldDiffPlayer As Integer = listPlayersOutAway.Count - listPlayersOutHome.Count

            'If starttime+penaltylength<secNow then endtime =... and delete HOME And AWAY
            If listPlayersOutHome.Count > 0 Then
                searchPenalty = listPlayersOutHome.Item(0)
                ' A 2-minute penalty started at 600 leaves at exactly 720. Since sek advances by
                ' one, equality is enough.
                If searchPenalty.calcStartTime + searchPenalty.penaltyLengthSeconds = sek Then
                    'remove this penalty...no goal needed
                    foundPenalty = listPlayersOutHome.Item(0)
                    foundPenalty.calcEndTime = sek
                    listPlayersOutHome.RemoveAt(0)

                    ' A penalty that runs to its end without a goal adds one to pkSucHome.
                    pkSucHome = pkSucHome + 1

                    dbgBuilder.AppendLine("pkSucHome = pkSucHome + 1")


                    dbgBuilder.AppendLine("1:Removing HOME with  " & searchPenalty.calcStartTime.ToString & "+" & searchPenalty.penaltyLengthSeconds.ToString & "/" & searchPenalty.partNr.ToString)


                End If
            End If
            ' The expiry check runs twice per team. The second one inspects the last entry, so a
            ' minor behind a running major ends on time, and two penalties of one team can end in
            ' the same second.
            If listPlayersOutHome.Count > 0 Then
                searchPenalty = listPlayersOutHome.Item(listPlayersOutHome.Count - 1)
                If searchPenalty.calcStartTime + searchPenalty.penaltyLengthSeconds = sek Then
                    'remove this penalty...no goal needed
                    foundPenalty = searchPenalty
                    foundPenalty.calcEndTime = sek
                    listPlayersOutHome.RemoveAt(listPlayersOutHome.Count - 1)

                    pkSucHome = pkSucHome + 1

                    dbgBuilder.AppendLine("pkSucHome = pkSucHome + 1")


                    dbgBuilder.AppendLine("1:Removing HOME with  " & searchPenalty.calcStartTime.ToString & "+" & searchPenalty.penaltyLengthSeconds.ToString & "/" & searchPenalty.partNr.ToString)


                End If
            End If
            ' Away expiries mirror the two home checks and add to pkSucAway.
            If listPlayersOutAway.Count > 0 Then
                searchPenalty = listPlayersOutAway.Item(0)
                If searchPenalty.calcStartTime + searchPenalty.penaltyLengthSeconds = sek Then
                    'remove this penalty...no goal needed
                    dbgBuilder.AppendLine("1:Removing AWAY with  " & searchPenalty.calcStartTime.ToString & "+" & searchPenalty.penaltyLengthSeconds.ToString & "/" & searchPenalty.partNr.ToString)


                    foundPenalty = listPlayersOutAway.Item(0)
                    foundPenalty.calcEndTime = sek
                    listPlayersOutAway.RemoveAt(0)

                    pkSucAway = pkSucAway + 1

                    dbgBuilder.AppendLine(" pkSucAway = pkSucAway + 1")



                End If
            End If
            If listPlayersOutAway.Count > 0 Then
                searchPenalty = listPlayersOutAway.Item(listPlayersOutAway.Count - 1)
                If searchPenalty.calcStartTime + searchPenalty.penaltyLengthSeconds = sek Then
                    'remove this penalty...no goal needed
                    dbgBuilder.AppendLine("1:Removing AWAY with  " & searchPenalty.calcStartTime.ToString & "+" & searchPenalty.penaltyLengthSeconds.ToString & "/" & searchPenalty.partNr.ToString)

                    foundPenalty = searchPenalty
                    foundPenalty.calcEndTime = sek
                    listPlayersOutAway.RemoveAt(listPlayersOutAway.Count - 1)

                    pkSucAway = pkSucAway + 1

                    dbgBuilder.AppendLine(" pkSucAway = pkSucAway + 1")

                End If
            End If

            ' Loops until the search returns the -1 sentinel, so every follow-up part that is due
            ' in this second is started.
            Do
                searchPenalty = searchPenaltyAtNowCombinedOnly(sek)
                If searchPenalty.gametime = -1 Then
                    Exit Do
                End If
                ' During the replay, hasBeenAdded marks a penalty as started, which keeps both
                ' start searches from returning it again.
                searchPenalty.hasBeenAdded = True
                ' calcStartTime is the actual start in the replay and can be later than gametime
                ' when the out list was full or a predecessor was still running. Expiry is
                ' computed from it.
                searchPenalty.calcStartTime = sek

                If searchPenalty.isHomeTeam Then
                    listPlayersOutHome.Add(searchPenalty)

                    dbgBuilder.AppendLine("1:Adding HOME with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                Else
                    dbgBuilder.AppendLine("1:Adding AWAY with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                    listPlayersOutAway.Add(searchPenalty)
                End If
            Loop Until searchPenalty.gametime = -1

            'SEARCH FOR GOALS AND MAJOR PENALTIES


            For Each gl In gamereport.goals


                ' Every goal of this second is handled, in report order.
                If gl.gametime = sek Then
                    Select Case gl.scoredByHomeTeam


                        Case True


                            mostRecentGoal = 1
                            'Remove the first, who is not a major penalty in the penalty list
                            If listPlayersOutAway.Count > listPlayersOutHome.Count Then
                                foundPenalty = listPlayersOutAway.Item(0)
                                Dim i As Integer = 0
                                If foundPenalty.penaltyLengthSeconds = 300 Then
                                    If listPlayersOutAway.Count = 2 Then
                                        foundPenalty = listPlayersOutAway.Item(1)
                                        i = 1
                                    End If

                                End If
                                Dim endedMinor As Boolean = False
                                ' endedMinor is set when a 2-minute penalty is ended by the goal.
                                If foundPenalty.penaltyLengthSeconds = 120 Then
                                    endedMinor = True
                                    foundPenalty.calcEndTime = sek
                                    If foundPenalty.partNr > 0 Then
                                        ' The next part of the same combination is looked up so it
                                        ' can start right away in the freed slot.
                                        searchPenalty = searchMyPenalty(foundPenalty.gametime, foundPenalty.offender, foundPenalty.partNr + 1, foundPenalty.isHomeTeam, foundPenalty.kombiTyp)
                                    End If


                                    ' Removing at index i leaves the other entry of the out list
                                    ' in place.
                                    listPlayersOutAway.RemoveAt(i)

                                    dbgBuilder.AppendLine("2:HOME PP GOAL! Removing AWAY at index " & i.ToString)


                                    combiFound = False
                                    If searchPenalty.gametime > -1 Then
                                        searchPenalty.hasBeenAdded = True

                                        searchPenalty.calcStartTime = sek
                                        combiFound = True
                                        listPlayersOutAway.Add(searchPenalty)

                                        dbgBuilder.AppendLine("2:Adding COMBI AWAY after goal with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                                    End If


                                End If
                                ' When no follow-up part was started, a penalty waiting for a free
                                ' slot may be started at this second.
                                If Not combiFound Then
                                    searchPenalty = searchPenaltyAtNowNewPenalties(sek)
                                    If searchPenalty.gametime > -1 Then
                                        searchPenalty.hasBeenAdded = True
                                        searchPenalty.calcStartTime = sek
                                        combiFound = True
                                        listPlayersOutAway.Add(searchPenalty)

                                        dbgBuilder.AppendLine("2:Adding NEW AWAY after goal with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                                    End If
                                End If
                                ' Every goal counted here adds to ppSucHome. When no minor was
                                ' ended, for example because only majors are being served, the
                                ' goal also counts a home power-play opportunity and an away
                                ' penalty-kill opportunity.
                                If endedMinor Then
                                    ppSucHome = ppSucHome + 1
                                    dbgBuilder.AppendLine("  ppSucHome = ppSucHome + 1")

                                Else
                                    ppSucHome = ppSucHome + 1
                                    ppOppHome = ppOppHome + 1
                                    pkOppAway = pkOppAway + 1
                                    dbgBuilder.AppendLine("  ppSucHome = ppSucHome + 1, ppOppHome = ppOppHome + 1, pkOppAway = pkOppAway + 1")

                                End If
                            End If


                        Case False


                            mostRecentGoal = 2
                            'Remove the first, who is not a major penalty in the penalty list
                            If listPlayersOutAway.Count < listPlayersOutHome.Count Then
                                foundPenalty = listPlayersOutHome.Item(0)
                                Dim i As Integer = 0
                                If foundPenalty.penaltyLengthSeconds = 300 Then
                                    If listPlayersOutHome.Count = 2 Then
                                        foundPenalty = listPlayersOutHome.Item(1)
                                        i = 1
                                    End If

                                End If
                                Dim endedMinor As Boolean = False
                                If foundPenalty.penaltyLengthSeconds = 120 Then
                                    endedMinor = True
                                    foundPenalty.calcEndTime = sek
                                    If foundPenalty.partNr > 0 Then
                                        searchPenalty = searchMyPenalty(foundPenalty.gametime, foundPenalty.offender, foundPenalty.partNr + 1, foundPenalty.isHomeTeam, foundPenalty.kombiTyp)
                                    End If
                                    listPlayersOutHome.RemoveAt(i)

                                    dbgBuilder.AppendLine("2:AWAY PP GOAL! Removing HOME at index " & i.ToString)


                                    combiFound = False
                                    If searchPenalty.gametime > -1 Then
                                        searchPenalty.hasBeenAdded = True
                                        searchPenalty.calcStartTime = sek
                                        combiFound = True
                                        listPlayersOutHome.Add(searchPenalty)

                                        dbgBuilder.AppendLine("2:Adding COMBI AWAY after goal with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                                    End If


                                End If
                                If Not combiFound Then
                                    searchPenalty = searchPenaltyAtNowNewPenalties(sek)
                                    If searchPenalty.gametime > -1 Then
                                        searchPenalty.hasBeenAdded = True
                                        searchPenalty.calcStartTime = sek
                                        combiFound = True
                                        listPlayersOutHome.Add(searchPenalty)


                                        dbgBuilder.AppendLine("2:Adding NEW AWAY after goal with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)

                                    End If
                                End If
                                ' Same counting as for home goals, applied to ppSucAway, ppOppAway
                                ' and pkOppHome.
                                If endedMinor Then
                                    ppSucAway = ppSucAway + 1

                                    dbgBuilder.AppendLine("ppSucAway = ppSucAway + 1")
                                Else
                                    ppSucAway = ppSucAway + 1
                                    ppOppAway = ppOppAway + 1
                                    pkOppHome = pkOppHome + 1
                                    dbgBuilder.AppendLine("ppSucAway = ppSucAway + 1, ppOppAway = ppOppAway + 1,pkOppHome = pkOppHome + 1")
                                End If
                            End If
                    End Select


                End If

            Next

            'no more goals at this time, add possible new penalties
            Do
                ' Starts pending penalties whose time has come while the team has fewer than two
                ' players out, majors before minors and home before away. A penalty held back by a
                ' full list stays pending and starts in a later second once a slot frees.
                searchPenalty = searchPenaltyAtNowNewPenalties(sek)
                If searchPenalty.gametime = -1 Then
                    Exit Do
                End If
                searchPenalty.hasBeenAdded = True
                searchPenalty.calcStartTime = sek

                If searchPenalty.isHomeTeam Then
                    listPlayersOutHome.Add(searchPenalty)

                    dbgBuilder.AppendLine("3:Adding new HOME with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)


                Else
                    dbgBuilder.AppendLine("3:Adding new AWAY with starttime" & searchPenalty.calcStartTime.ToString & "/" & searchPenalty.partNr.ToString)


                    listPlayersOutAway.Add(searchPenalty)
                End If
            Loop Until searchPenalty.gametime = -1

            ' Power-play opportunities come from changes in the difference. A rise to a positive
            ' value counts one home opportunity and one away penalty-kill opportunity, unless an
            ' away goal in this second caused the rise. For example, 0 to 1 when an away minor
            ' starts adds one to ppOppHome and pkOppAway.
            Dim newDiffPlayer As Integer = listPlayersOutAway.Count - listPlayersOutHome.Count
            If Not oldDiffPlayer = newDiffPlayer Then
                dbgBuilder.AppendLine("GAMSTRENGTH HAS CHANGED FROM " & oldDiffPlayer.ToString & " TO " & newDiffPlayer.ToString)

                If oldDiffPlayer < newDiffPlayer And Not mostRecentGoal = 2 And newDiffPlayer > 0 Then 'newDiff was Increased by pk going OUT
                    ppOppHome = ppOppHome + 1
                    pkOppAway = pkOppAway + 1
                    dbgBuilder.AppendLine("ppOppHome = ppOppHome + 1,pkOppAway = pkOppAway + 1")
                End If
                ' Mirror check for the away side. A fall that stays at zero or above counts
                ' nothing, while a rise such as 1 to 2 counts again for home.
                If oldDiffPlayer > newDiffPlayer And Not mostRecentGoal = 1 And newDiffPlayer < 0 Then ' newDiff was decreased by pk going OUT and newDIff<-1
                    ppOppAway = ppOppAway + 1
                    pkOppHome = pkOppHome + 1
                    dbgBuilder.AppendLine("ppOppAway = ppOppAway + 1,pkOppHome = pkOppHome + 1")
                End If
            End If


        Next

        ' Overwrites the trace file on every run. A host without that drive or write rights there
        ' goes on without the trace.
        Try
            Call My.Computer.FileSystem.WriteAllText("d:\egrep.txt", dbgBuilder.ToString, False)
        Catch ex As Exception When TypeOf ex Is IO.IOException OrElse TypeOf ex Is UnauthorizedAccessException
        End Try


        'save to the report
        report.HomeTeam.PowerplaySuccess = ppSucHome
        report.HomeTeam.PowerPlayOpp = ppOppHome
        report.HomeTeam.ShorthandedSuccess = pkSucHome
        report.HomeTeam.ShorthandedOpp = pkOppHome

        report.AwayTeam.PowerplaySuccess = ppSucAway
        report.AwayTeam.PowerPlayOpp = ppOppAway
        report.AwayTeam.ShorthandedSuccess = pkSucAway
        report.AwayTeam.ShorthandedOpp = pkOppAway
        Debug.WriteLine("END")

        ' Penalties never started in the replay, such as cancelled ones or those of other lengths,
        ' get their gametime as start. Every penalty without an end, including one still running
        ' at the replay's end, gets start plus length as end.
        For Each pp In report.penalties
            If pp.calcStartTime = -1 Then
                pp.calcStartTime = pp.gametime
            End If
            If pp.calcEndTime = -1 Then
                pp.calcEndTime = pp.calcStartTime + pp.penaltyLengthSeconds
            End If
        Next
    End Sub

    ''' <summary>
    ''' Returns the first follow-up part that may start at second gtime, checking home parts 2, home
    ''' parts 3, away parts 2 and away parts 3 in that order. A part 3 waits on its part 2 the same
    ''' way a part 2 waits on its part 1. With no candidate it returns a new penalty whose gametime
    ''' is -1, the sentinel the callers test.
    ''' </summary>
    Private Function searchPenaltyAtNowCombinedOnly(gtime As Integer) As clsPenalty
        Dim errPen As New clsPenalty
        Dim workPen As New clsPenalty
        Dim searchPenalty As New clsPenalty
        Dim secondSearchPenalty As New clsPenalty

        errPen.gametime = -1

        For Each pe In homePenalties
            ' Part 2 may start once part 1 has been started and is no longer in the out list,
            ' meaning it expired or a goal ended it, or at its own time when part 1 was cancelled.
            ' The out-list count is not checked, so the follow-up takes the freed slot.
            If pe.partNr = 2 And Not pe.hasBeenAdded Then
                searchPenalty = searchMyPenalty(pe.gametime, pe.offender, 1, True, pe.kombiTyp)
                Dim insertPossible As Boolean = isFreeSpaceInPenaltyOutList(searchPenalty, True)
                ' insertPossible is True while the predecessor still sits in the team's out list,
                ' and that blocks the start.
                If insertPossible = False And (searchPenalty.hasBeenAdded = True Or (searchPenalty.gametime = -1 And pe.gametime <= gtime)) Then

                    'ENTWEDER ODER!!!!
                    Return pe
                End If
            End If
        Next 'Second Step for Home Kombiteams
        For Each pe In homePenalties
            If pe.partNr = 3 And Not pe.hasBeenAdded Then
                ' Part 3 is checked against part 2 of the same offender, gametime and kombiTyp.
                searchPenalty = searchMyPenalty(pe.gametime, pe.offender, 2, True, pe.kombiTyp)
                Dim insertPossible As Boolean = isFreeSpaceInPenaltyOutList(searchPenalty, True)
                If insertPossible = False And (searchPenalty.hasBeenAdded = True Or (searchPenalty.gametime = -1 And pe.gametime <= gtime)) Then

                    'ENTWEDER ODER!!!!
                    Return pe
                End If
            End If
        Next 'Second Step for Home Kombiteams

        ' The away side uses the same two checks against listPlayersOutAway.
        For Each pa In awayPenalties
            If pa.partNr = 2 And Not pa.hasBeenAdded Then
                searchPenalty = searchMyPenalty(pa.gametime, pa.offender, 1, False, pa.kombiTyp)
                Dim insertPossible As Boolean = isFreeSpaceInPenaltyOutList(searchPenalty, False)
                If insertPossible = False And (searchPenalty.hasBeenAdded = True Or (searchPenalty.gametime = -1 And pa.gametime <= gtime)) Then

                    'ENTWEDER ODER!!!!
                    Return pa
                End If
            End If
        Next 'Second Step for Away Kombiteams
        For Each pa In awayPenalties
            If pa.partNr = 3 And Not pa.hasBeenAdded Then
                searchPenalty = searchMyPenalty(pa.gametime, pa.offender, 2, False, pa.kombiTyp)
                Dim insertPossible As Boolean = isFreeSpaceInPenaltyOutList(searchPenalty, False)
                If insertPossible = False And (searchPenalty.hasBeenAdded = True Or (searchPenalty.gametime = -1 And pa.gametime <= gtime)) Then

                    'ENTWEDER ODER!!!!
                    Return pa
                End If
            End If
        Next 'Second Step for Away Kombiteams


        Return errPen
    End Function
    ''' <summary>
    ''' Returns the first penalty that is not a part 2 or 3, was called by second gtime, has not
    ''' been started, and whose team has fewer than two players out. The order tried is home majors,
    ''' home minors, away majors, away minors. Because the test is gametime &lt;= gtime, a penalty
    ''' held back by a full out list is returned in a later second. Returns the -1 sentinel when
    ''' none qualifies.
    ''' </summary>
    Private Function searchPenaltyAtNowNewPenalties(gtime As Integer) As clsPenalty
        Dim errPen As New clsPenalty
        Dim workPen As New clsPenalty
        Dim searchPenalty As New clsPenalty
        Dim secondSearchPenalty As New clsPenalty

        errPen.gametime = -1

        'New Major without major running
        For Each pe In homePenalties
            If pe.partNr < 2 And pe.gametime <= gtime And Not pe.hasBeenAdded And listPlayersOutHome.Count < 2 And pe.penaltyLengthSeconds = 300 Then
                Return pe

            End If
        Next

        'New Minor without minor running
        For Each pe In homePenalties
            If pe.partNr < 2 And pe.gametime <= gtime And Not pe.hasBeenAdded And listPlayersOutHome.Count < 2 And pe.penaltyLengthSeconds = 120 Then
                Return pe

            End If
        Next

        For Each pa In awayPenalties
            If pa.partNr < 2 And pa.gametime <= gtime And Not pa.hasBeenAdded And listPlayersOutAway.Count < 2 And pa.penaltyLengthSeconds = 300 Then
                Return pa

            End If
        Next

        For Each pa In awayPenalties
            If pa.partNr < 2 And pa.gametime <= gtime And Not pa.hasBeenAdded And listPlayersOutAway.Count < 2 And pa.penaltyLengthSeconds = 120 Then
                Return pa

            End If
        Next

        Return errPen
    End Function

    ''' <summary>
    ''' Looks up part pnr of one combination, identified by gametime, offender and kombiTyp, in the
    ''' team's final list. A part cancelled earlier is not in that list, so the -1 sentinel comes
    ''' back. In the replay that sentinel means no follow-up part, and in the follow-up search it
    ''' means the predecessor was cancelled.
    ''' </summary>
    Private Function searchMyPenalty(gtime As Integer, jnr As Integer, pnr As Integer, ishome As Boolean, ktyp As String) As clsPenalty
        Dim errPenalty As New clsPenalty
        errPenalty.gametime = -1
        Select Case ishome

            Case False
                For Each pa In awayPenalties
                    If pa.gametime = gtime And pa.offender = jnr And pa.kombiTyp = ktyp And pa.partNr = pnr Then
                        Return pa
                    End If
                Next
            Case True
                For Each ph In homePenalties
                    If ph.gametime = gtime And ph.offender = jnr And ph.kombiTyp = ktyp And ph.partNr = pnr Then
                        Return ph
                    End If
                Next
        End Select
        Return errPenalty
    End Function

    ''' <summary>
    ''' Returns True when pp is currently in the given team's out list, compared with Equals, and
    ''' False otherwise. The follow-up search needs False here before a part may start.
    ''' </summary>
    Private Function isFreeSpaceInPenaltyOutList(pp As clsPenalty, isHome As Boolean) As Boolean
        Select Case isHome
            Case True
                For Each pk In listPlayersOutHome
                    If pk.Equals(pp) Then
                        Return True
                    End If
                Next
            Case False
                For Each pk In listPlayersOutAway
                    If pk.Equals(pp) Then
                        Return True
                    End If
                Next
        End Select

        Return False
    End Function

    ''' <summary>
    ''' Collects the penalties of report.penalties that share team, offender and gametime with the
    ''' search source. The source is skipped through isSearchSource, and anything already grouped or
    ''' filtered out is skipped through hasBeenAdded. Result order follows report.penalties, which
    ''' decides which partner becomes part 2.
    ''' </summary>
    Public Function searchPenaltiesAt(zeitSek As Integer, isHome As Boolean, jnr As Integer) As List(Of clsPenalty)


        Dim penList As New List(Of clsPenalty)
        For Each pen In report.penalties
            If Not pen.hasBeenAdded Then
                If Not pen.isSearchSource Then
                    If pen.isHomeTeam = isHome Then
                        If pen.offender = jnr Then
                            If pen.gametime = zeitSek Then
                                penList.Add(pen)
                            End If
                        End If
                    End If
                End If
            End If
        Next
        Return penList
    End Function


    ''' <summary>
    ''' Same-time search across both teams over preSortPenalties, gathering every penalty called at
    ''' one gametime so they can cancel each other. Group members and the source are skipped through
    ''' the same two flags.
    ''' </summary>
    Public Function searchPenaltiesAtSameTime(zeitSek As Integer) As List(Of clsPenalty)
        Dim penList As New List(Of clsPenalty)
        For Each pen In preSortPenalties
            If Not pen.hasBeenAdded Then
                If Not pen.isSearchSource Then
                    If pen.gametime = zeitSek Then
                        Debug.WriteLine("Found ZG penalty:" & pen.offender.ToString & "," & pen.gametime.ToString & "," & pen.hasBeenAdded.ToString)
                        penList.Add(pen)

                    End If
                End If
            End If
        Next
        Return penList
    End Function
    ''' <summary>
    ''' Returns False when the parts in the list that match offender, gametime and kombiTyp do not
    ''' all share one isCoincidentalUp value, meaning the combination was only partly cancelled.
    ''' With zero or one matching part it returns True. For a "5+2" with the major cancelled and the
    ''' minor not, the result is False.
    ''' </summary>
    Public Function isPenaltyCompleteUp(liste As List(Of clsPenalty), jnr As Integer, zeit As Integer, kTyp As String) As Boolean
        Dim contains As Boolean = True
        Dim isComplete As Boolean = True
        Dim firstFound As Boolean = False
        Dim firstFoundBool As Boolean = False
        For Each Pen In liste
            If Pen.offender = jnr And Pen.gametime = zeit And Pen.kombiTyp = kTyp Then
                If Not firstFound Then
                    firstFound = True
                    firstFoundBool = Pen.isCoincidentalUp

                Else


                    If firstFound = contains Then
                        If Pen.isCoincidentalUp <> firstFoundBool Then
                            isComplete = False

                        End If
                    End If

                End If


            End If
        Next

        Return isComplete
    End Function
    ''' <summary>
    ''' Same test as isPenaltyCompleteUp, read from the isCoincidentalDown markers.
    ''' </summary>
    Public Function isPenaltyCompleteDown(liste As List(Of clsPenalty), jnr As Integer, zeit As Integer, kTyp As String) As Boolean
        Dim contains As Boolean = True
        Dim isComplete As Boolean = True
        Dim firstFound As Boolean = False
        Dim firstFoundBool As Boolean = False
        For Each Pen In liste
            If Pen.offender = jnr And Pen.gametime = zeit And Pen.kombiTyp = kTyp Then
                If Not firstFound Then
                    firstFound = True
                    firstFoundBool = Pen.isCoincidentalDown

                Else


                    If firstFound = contains Then
                        If Pen.isCoincidentalDown <> firstFoundBool Then
                            isComplete = False

                        End If
                    End If

                End If


            End If

        Next


        Return isComplete
    End Function

    ''' <summary>
    ''' Marks every part of one combination, found by offender, gametime and kombiTyp, including
    ''' cancelled parts. The Up tally then counts that group once, whichever of its parts it reaches
    ''' first.
    ''' </summary>
    Public Sub flagAllAsAlreadyCountedUp(liste As List(Of clsPenalty), jnr As Integer, zeit As Integer, kTyp As String)
        For Each Pen In liste
            If Pen.offender = jnr And Pen.gametime = zeit And Pen.kombiTyp = kTyp Then
                Pen.alreadyCountedUp = True
                Debug.WriteLine("Marking " & Pen.partNr.ToString & " as COUNTED UP")

            End If
        Next
    End Sub
    ''' <summary>
    ''' Down counterpart, used by the Down tally.
    ''' </summary>
    Public Sub flagAllAsAlreadyCountedDown(liste As List(Of clsPenalty), jnr As Integer, zeit As Integer, kTyp As String)
        For Each Pen In liste
            If Pen.offender = jnr And Pen.gametime = zeit And Pen.kombiTyp = kTyp Then
                Pen.alreadyCountedDown = True
            End If
        Next
    End Sub
    ''' <summary>
    ''' Formats seconds as minutes then seconds with no separator. For 754, Int floors 12.57 to 12,
    ''' leaving sekunden 34, so the result is "1234". Minutes of 100 or more widen the string, since
    ''' "00" sets only a minimum width.
    ''' </summary>
    Public Function getMMSSfromSec(sec As Integer) As String
        Dim minuten, sekunden As Integer
        Dim zeit As String

        minuten = Int(sec / 60)
        sekunden = sec - (minuten * 60)
        zeit = minuten.ToString("00") & sekunden.ToString("00")

        Return zeit
    End Function
    ''' <summary>
    ''' Parses a time after removing every non-digit: the last two digits are seconds and any digits
    ''' before them are minutes. "12:34" becomes "1234" and gives 12*60+34 = 754, while "534" gives
    ''' 334. One or two digits are read as seconds only, and an input with no digits yields 0
    ''' because min and sec keep their default of 0.
    ''' </summary>
    Public Function getSecFromTimeAbs(zeit As String) As Integer 'Input must be mmss or mss or ss!
        zeit = ReturnNumbersOnly(zeit)
        Dim min, sec As Integer
        Dim minStr As String = CStr(0)
        Dim secStr As String = CStr(0)
        If zeit.Length = 1 Then
            sec = Int(zeit)
        End If
        If zeit.Length = 2 Then
            sec = Int(zeit)
        End If
        If zeit.Length = 3 Then
            min = Int(zeit.Substring(0, 1))
            sec = Int(zeit.Substring(1, 2))
        End If
        If zeit.Length >= 4 Then
            min = Int(zeit.Substring(0, zeit.Length - 2))
            sec = Int(zeit.Substring(zeit.Length - 2, 2))
        End If
        Dim secCalc As Integer = (min * 60) + sec
        Return secCalc
    End Function
    ''' <summary>
    ''' Keeps, in order, only the characters matching the Like pattern [0-9]. "12:34" returns
    ''' "1234", and a string without digits returns an empty string.
    ''' </summary>
    Public Function ReturnNumbersOnly(ByVal sString As String) As String
        Dim sReturn As String = String.Empty
        For i As Integer = 0 To sString.Length - 1

            If sString.Substring(i, 1) Like "[0-9]" Then
                sReturn += sString.Substring(i, 1)
            End If

        Next
        Return sReturn
    End Function


End Class
