' Draws a typical roadway cross section about a picked profile grade point, using one routine for
' both sides by multiplying every horizontal offset by a side flag of +1 or -1.
' CreateTypicalSection gets the point, then DrawSide builds each side outward. DrawSide places
' curb and sidewalk shapes through DrawCG and DrawSidewalk, collects finished-grade vertices in
' the shared gPts buffer, and calls DrawLayers for the pavement layers. It then adds labels and,
' when enabled, dimensions through DimIt, DimSpan and LineUp. DrawCG and DrawSidewalk hand their
' far corner back through nextPt or a ByRef array, and each line or shape resets gNumPts before
' adding points, so one figure must be finished before the next starts. Layer depths arrive in
' inches and become drawing height through /12 and vertFactor, while horizontal widths are used as
' given.
Imports System.Math
Partial Module CreateSection
    ''' <summary>
    ''' Profile grade point from GetLocation; sides, layers and dimensions are placed relative to
    ''' it, and DimIt and LineUp set their dimension heights at py plus an offset.
    ''' </summary>
    Dim px As Double
    Dim py As Double

    ''' <summary>
    ''' Side flags multiply horizontal offsets, so +1 goes right of the profile grade and -1 left.
    ''' </summary>
    Public Const ISIDE_RIGHT As Integer = 1
    Public Const ISIDE_LEFT As Integer = -1
    Public Const ISIDE_ON As Integer = 0

    ''' <summary>
    ''' Set once DrawLayers has run for a side with pavement width, so the layer notes are written
    ''' for one side only; DrawLayers exits before setting it when a side has no width, which lets
    ''' the other side carry the notes.
    ''' </summary>
    Dim bLabeled As Boolean

    ''' <summary>
    ''' Asks for the profile grade point and draws the section about it from the globals that
    ''' btnApply fills, the right side first, then the left. A reset draws nothing.
    ''' </summary>
    Public Sub CreateTypicalSection()
        Dim lCatch() As Double
        Dim rCatch() As Double

        ' Exiting here also skips restarting the default command.
        If Not GetLocation(px, py) Then Exit Sub

        ' the layer notes go on the first side that has pavement
        bLabeled = False
        ' Each call returns the outer end of its Z-slope, or the bench end, back of curb or
        ' pavement edge when the widths past it are zero.
        rCatch = DrawSide(ISIDE_RIGHT)
        lCatch = DrawSide(ISIDE_LEFT)

        ' one existing ground line through both catch points; an overlay keeps its ground at each
        If pvmt = "Overlay" Then
            DrawExisting(lCatch)
            DrawExisting(rCatch)
        Else
            DrawExisting2(rCatch, lCatch)
        End If

        'profile grade
        PlaceCell(px, py, "PGL")
        ' The leader runs from the point to leaoff across and l_vert up.
        PlaceLeaderDimension(New Double(1) {px, py}, New Double(1) {px + leaoff, py + l_vert}, "PROFILE GRADE")
        If gUseDimensions Then
            ' With the default bottom this extension line starts 0.35 above the point and ends at
            ' py + topDim + 0.2666, since botDim plus (topDim - botDim) is topDim.
            LineUp(New Double(1) {px, py}, botDim, topDim - botDim)
        End If

        ustnInterface.uStnApp.CommandState.StartDefaultCommand()
    End Sub

    ''' <summary>
    ''' Draws one side, flag ISIDE_LEFT or ISIDE_RIGHT, out from the profile grade: median, inside
    ''' shoulder, lanes, shoulder, curb, sidewalk, bench and Z-slope, then the pavement layers under
    ''' it. Returns the catch point at the end of the Z-slope.
    ''' </summary>
    Private Function DrawSide(ByVal flag As Integer) As Double()
        Dim m, sIn, wIn, wOut, sOut, wc, sw, bench, ex As Double
        Dim curb As String
        Dim bOpp As Boolean
        Dim vf As Double = vertFactor
        Dim inner(1) As Double
        Dim edge(1) As Double
        Dim cont(1) As Double
        Dim zStart(1) As Double
        Dim catchPt(1) As Double
        Dim walkStart(1) As Double
        Dim btmLine(3) As Double
        Dim topLines(7) As Double
        Dim topLine(3) As Double
        Dim medTop(1) As Double
        Dim paveW As Double
        Dim run As Double

        ' Copies the side's globals into locals so the rest of the routine reads the same for both
        ' sides.
        If flag = ISIDE_LEFT Then
            m = wlm : sIn = wlis : wIn = wli : wOut = wlo : sOut = wls
            wc = wcl : curb = ltCurbType : sw = wsl : bench = lb : bOpp = bLeftOpp : ex = le
        Else
            m = wrm : sIn = wris : wIn = wri : wOut = wro : sOut = wrs
            wc = wcr : curb = rtCurbType : sw = wsr : bench = rb : bOpp = bRightOpp : ex = re
        End If

        ' the pavement starts at the profile grade, or past the median when the median is not paved
        inner(0) = px
        inner(1) = py
        ' With sIn 4, wIn 12, wOut 12 and sOut 10 the width is 38; a paved median adds m to it,
        ' the other median types keep it and move the start out by m, and any other type starts at
        ' px with m left out.
        paveW = sIn + wIn + wOut + sOut
        If medType = "Paved" Then
            paveW = paveW + m
        ElseIf medType = "Depressed" Or medType = "Barrier" Or medType = "Mountable" Then
            inner(0) = px + flag * m
        End If
        edge(0) = inner(0) + flag * paveW
        ' With crossSlope -0.02 and vertFactor 1, a right edge 38 out sits 0.76 below py, since
        ' SurfaceY uses the distance from inner.
        edge(1) = SurfaceY(inner, edge(0))

        'median curb, its top runs level to the profile grade
        If medType = "Barrier" Or medType = "Mountable" Then
            ' The median curb faces back toward the profile grade (direction -flag); DrawCG leaves
            ' its top back corner in nextPt.
            DrawCG(inner, wcm, -flag, btmLine, topLines)
            medTop(0) = nextPt(0)
            medTop(1) = nextPt(1)
            ' The level line is drawn only when that corner is still on this side of px, running
            ' from it across to px.
            If (medTop(0) - px) * flag > 0 Then
                CreateLevel("DES_Finished-Grade", "r")
                gNumPts = 0
                addPoint(medTop, False)
                addPoint(New Double(1) {px, medTop(1)}, False)
                createLineString(gPts, gNumPts)
            End If
        End If

        'finished grade: depressed median, pavement, then Z-slope or curb
        CreateLevel("DES_Finished-Grade", "r")
        gNumPts = 0
        Dim innerSlope() As Double = Nothing
        Dim innerStop As Double = inner(0)
        ' The median slopes down from inner toward px over wzm, capped at m, at zsm horizontal to
        ' one vertical, then runs level to px. Example: m 20, wzm 12, zsm 6 and vertFactor 1 put
        ' the foot 8 from px and 2 below py.
        If medType = "Depressed" Then
            run = 0
            If zsm <> 0 Then run = Min(wzm, m)
            Dim foot(1) As Double
            foot(0) = inner(0) - flag * run
            foot(1) = py
            If run > 0 Then foot(1) = py - run / zsm * vf
            addPoint(New Double(1) {px, foot(1)}, False)
            addPoint(foot, False)
            ' Only a downward slope (positive zsm) becomes innerSlope for the layers to stop
            ' against; innerStop moves to the foot so a layer that misses the slope ends below it.
            If run > 0 And zsm > 0 Then
                innerSlope = New Double(3) {inner(0), inner(1), foot(0), foot(1)}
                innerStop = foot(0)
            End If
        End If
        ' The points so far run from px at the foot height, when depressed, through inner to the
        ' pavement edge.
        addPoint(inner, False)
        addPoint(edge, False)

        cont(0) = edge(0)
        cont(1) = edge(1)
        If wc > 0 Then
            ' A curb splits the finished grade: the pavement line string is closed here, curb and
            ' sidewalk are drawn as shapes, and a new line string starts past them.
            If gNumPts > 1 Then createLineString(gPts, gNumPts)
            DrawCG(edge, wc, flag, btmLine, topLines)
            cont(0) = nextPt(0)
            cont(1) = nextPt(1)
            If sw > 0 Then
                walkStart(0) = cont(0)
                walkStart(1) = cont(1)
                ' A new array is passed because DrawSidewalk overwrites the elements of its p1
                ' argument, which would otherwise change cont; topLine(0) and topLine(1) are the
                ' far top corner of the walk.
                DrawSidewalk(New Double(1) {cont(0), cont(1)}, sw, flag, topLine)
                cont(0) = topLine(0)
                cont(1) = topLine(1)
            End If
            CreateLevel("DES_Finished-Grade", "r")
            gNumPts = 0
            addPoint(cont, False)
        End If

        ' the bench rises toward the road unless it slopes away from it
        zStart(0) = cont(0)
        zStart(1) = cont(1)
        ' Example: bench 10, swslope 0.02 and vertFactor 1 move zStart 10 out and 0.2 up when
        ' bOpp, 0.2 down otherwise.
        If bench > 0 Then
            zStart(0) = cont(0) + flag * bench
            If bOpp Then
                zStart(1) = cont(1) + bench * swslope * vf
            Else
                zStart(1) = cont(1) - bench * swslope * vf
            End If
            addPoint(zStart, False)
        End If
        catchPt(0) = zStart(0)
        catchPt(1) = zStart(1)
        ' The slope drops wzo / zso times vertFactor: wzo 12 with zso 4 ends 12 out and 3 below
        ' zStart, and a negative zso makes it rise.
        If wzo > 0 Then
            catchPt(0) = zStart(0) + flag * wzo
            catchPt(1) = zStart(1) - wzo / zso * vf
            addPoint(catchPt, False)
        End If
        ' Skipped when only one point was gathered, as after a curb with nothing beyond it.
        If gNumPts > 1 Then createLineString(gPts, gNumPts)

        ' DrawLayers uses the edge and catch point found above to decide where each layer ends.
        DrawLayers(flag, inner, edge, ex, wc, innerSlope, innerStop, catchPt)

        ' The slope label sits at mid pavement, xth above the surface, only when this side has
        ' pavement width; Abs(crossSlope) * 100 turns -0.02 into 2 before formatting, and the
        ' points given to getAngle are ordered with the smaller x first on either side.
        If (edge(0) - inner(0)) * flag > 0 Then
            Dim midX As Double = (inner(0) + edge(0)) / 2
            Dim slopeTxt As String = formatValue(Abs(crossSlope) * 100, 0, 1) & "%"
            createText(midX, SurfaceY(inner, midX) + xth, getAngle(If(flag = ISIDE_LEFT, edge, inner), If(flag = ISIDE_LEFT, inner, edge)), slopeTxt, True)
        End If
        If wzo > 0 Then
            ' A zso of 4 is formatted with no decimals and followed by ":1".
            Dim zTxt As String = formatValue(Abs(zso), 0, 0) & ":1"
            createText((zStart(0) + catchPt(0)) / 2, (zStart(1) + catchPt(1)) / 2 + xth, getAngle(If(flag = ISIDE_LEFT, catchPt, zStart), If(flag = ISIDE_LEFT, zStart, catchPt)), zTxt, True)
        End If

        ' Each dimension row sits at a fixed offset above py (medDim, crbDim, botDim, topDim,
        ' exdimline), with LineUp extension lines at the ends of each span.
        If gUseDimensions Then
            If m > 0 Then
                DimIt(New Double(1) {px, py}, flag * m, " MEDIAN", medDim, unitprec)
            End If
            If medType = "Barrier" Or medType = "Mountable" Then
                ' Curb dimensions pass bTextOnly, so they show the curb type and no length.
                DimIt(inner, -flag * wcm, UCase(medCurbType) & " CURB", crbDim, unitprec, True)
                LineUp(medTop, crbDim, 0)
            End If
            Dim pos(1) As Double
            ' pos starts past the median at px + flag*m, its height taken from the surface, and
            ' DimSpan walks it across each nonzero width in order.
            pos(0) = px + flag * m
            pos(1) = SurfaceY(inner, pos(0))
            If m > 0 Then LineUp(pos, botDim, 0)
            DimSpan(pos, inner, flag, sIn, " SHOULDER")
            DimSpan(pos, inner, flag, wIn, " LANE")
            DimSpan(pos, inner, flag, wOut, " LANE")
            DimSpan(pos, inner, flag, sOut, " SHOULDER")
            DimIt(New Double(1) {px, py}, edge(0) - px, "", topDim, unitprec)
            ' A btmY other than -1 makes LineUp start at the botDim row instead of at the point,
            ' so the line spans both dimension rows.
            LineUp(edge, botDim, topDim - botDim, 0)
            If wc > 0 Then
                DimIt(edge, flag * wc, UCase(curb) & " CURB", crbDim, unitprec, True)
                If sw > 0 Then
                    LineUp(walkStart, botDim, 0)
                    DimIt(walkStart, flag * sw, " SIDEWALK", botDim, unitprec)
                End If
                LineUp(cont, botDim, 0)
            End If
            If bench > 0 Then
                DimIt(cont, flag * bench, " BENCH", botDim, unitprec)
                LineUp(zStart, botDim, 0)
            End If
            If wzo > 0 Then
                DimIt(zStart, flag * wzo, "", botDim, unitprec)
                LineUp(catchPt, botDim, 0)
            End If
            ' the existing width goes under the section, its lines stop short of the layers
            If pvmt = "Widening" And ex > 0 Then
                DimIt(inner, flag * ex, " EXISTING", exdimline, unitprec)
                ' run is the total layer depth in inches; /12 and vertFactor give its drawing
                ' height, and the extra 0.5 leaves the gap under the layers.
                run = t4 + t3 + t2 + t1 + a1 + s1
                LineUp(New Double(1) {inner(0) + flag * ex, 0}, exdimline, 0, 0, SurfaceY(inner, inner(0) + flag * ex) - run / 12 * vf - 0.5)
                If flag = ISIDE_RIGHT Then LineUp(inner, exdimline, 0, 0, inner(1) - run / 12 * vf - 0.5)
            End If
        End If

        ' Returned for the existing ground drawn by CreateTypicalSection.
        Return catchPt
    End Function

    ''' <summary>
    ''' Dimensions the next width along the pavement at botDim and moves pos to its far end.
    ''' </summary>
    Private Sub DimSpan(ByRef pos() As Double, ByVal inner() As Double, ByVal flag As Integer, ByVal width As Double, ByVal addText As String)
        ' A zero or negative width adds no dimension and leaves pos where it is, so the chain
        ' continues from the same point.
        If width <= 0 Then Exit Sub
        DimIt(pos, flag * width, addText, botDim, unitprec)
        ' pos is ByRef, so the caller's pos moves to the far end at the surface height there,
        ' ready for the next span.
        pos = New Double(1) {pos(0) + flag * width, 0}
        pos(1) = SurfaceY(inner, pos(0))
        LineUp(pos, botDim, 0)
    End Sub

    ''' <summary>
    ''' Draws the layers under the pavement of one side, top lift down to subbase. Widening lays
    ''' them only outside the existing pavement. Each layer ends at the Z-slope (or the safety edge
    ''' for the top lifts) where it crosses it, else straight down.
    ''' </summary>
    Private Sub DrawLayers(ByVal flag As Integer, ByVal inner() As Double, ByVal edge() As Double, ByVal ex As Double, ByVal wc As Double, ByVal innerSlope() As Double, ByVal innerStop As Double, ByVal catchPt() As Double)
        Dim vf As Double = vertFactor
        Dim sStart(1) As Double
        ' Thicknesses in inches, top lift first; index k picks the matching name, and indices 4
        ' and 5 are the ABC and subbase.
        Dim thick() As Double = {t4, t3, t2, t1, a1, s1}
        Dim names() As String
        Dim foreSlope() As Double = Nothing
        Dim seLine() As Double = Nothing
        Dim outerStop As Double
        Dim d0, d1, h, stepDist As Double
        Dim iT(), iB(), oT(), oB(), slopeK() As Double
        Dim nLift As Integer
        Dim nNote As Integer
        Dim k As Integer
        Dim tip(1) As Double
        Dim width As Double
        Dim noteX As Double
        Dim noteY As Double

        sStart(0) = inner(0)
        sStart(1) = inner(1)
        ' The new layers start ex out on the surface, and innerStop moves there so each inner end
        ' drops straight down at the existing edge unless innerSlope crosses first.
        If pvmt = "Widening" Then
            sStart(0) = inner(0) + flag * ex
            sStart(1) = SurfaceY(inner, sStart(0))
            innerStop = sStart(0)
        End If
        ' Exiting when the start is at or past the edge leaves bLabeled unset and keeps the x
        ' divisions in LayerEnd and Purina off a zero width.
        If (edge(0) - sStart(0)) * flag <= 0 Then Exit Sub
        width = Abs(edge(0) - sStart(0))

        Select Case pvmt
            Case "Concrete"
                names = New String() {"Concrete", "", "", "", "ABC", "Subbase"}
            Case "Overlay"
                names = New String() {"Top Lift", "Middle Lift", "Bottom Lift", "", "ABC", "Subbase"}
            Case "Widening"
                names = New String() {"Widen Top Lift", "Widen Middle Lift", "Widen Bottom Lift", "", "ABC", "Subbase"}
            Case Else
                names = New String() {"Top Lift", "Lift 3", "Lift 2", "Bottom Lift", "ABC", "Subbase"}
        End Select

        ' a fill Z-slope cuts the layers, a curb or a cut slope ends them at the edge
        outerStop = edge(0)
        ' Only a fill slope (zso > 0) beside an edge with no curb becomes the outer cutting line,
        ' and outerStop moves to the catch point.
        If wc = 0 And wzo > 0 And zso > 0 Then
            foreSlope = New Double(3) {edge(0), edge(1), catchPt(0), catchPt(1)}
            outerStop = catchPt(0)
        End If
        ' the safety edge runs down from the edge at 30 degrees through the top three lifts
        If bSafetyEdge And wc = 0 Then
            ' h is the run of a 30 degree line whose drop, h * tan 30, is twice the top three
            ' lifts: 6 inches of lifts give a drop of 1 times vertFactor and h of about 1.73.
            h = 2 * (t4 + t3 + t2) / 12 / Tan(DEGRAD(30))
            seLine = New Double(3) {edge(0), edge(1), edge(0) + flag * h, edge(1) - h * vf * Tan(DEGRAD(30))}
        End If
        ' where both sides meet at the profile grade the lift blocks are centred on it
        stepDist = 0
        ' With 2-foot blocks and gaps, stepDist -1 makes the first block on each side 1 long, so
        ' the two sides' first blocks join into one 2-foot block across px.
        If sStart(0) = px Then stepDist = -1

        ' the notes stack under the layers, their leaders fanning out from the start of the pavement
        noteX = sStart(0) + flag * (leaoff + l_dist)
        ' noteY lies l_vert below the full layer depth, and each further note steps down by xth.
        noteY = sStart(1) - (t4 + t3 + t2 + t1 + a1 + s1) / 12 * vf - l_vert

        d0 = 0
        nLift = 0
        nNote = 0
        For k = 0 To 5
            ' d0 and d1 are the top and bottom depths of layer k in inches; a zero-thickness layer
            ' is skipped without moving d0.
            If thick(k) > 0 Then
                d1 = d0 + thick(k)
                slopeK = foreSlope
                ' The top three lifts end at the safety edge when there is one; the others end at
                ' the fill slope or outerStop.
                If k <= 2 And Not (seLine Is Nothing) Then slopeK = seLine
                ' Inner ends stop against innerSlope or innerStop, outer ends against slopeK or
                ' outerStop, and the five points below close the outline.
                iT = LayerEnd(sStart, edge, d0, innerSlope, innerStop)
                iB = LayerEnd(sStart, edge, d1, innerSlope, innerStop)
                oT = LayerEnd(sStart, edge, d0, slopeK, outerStop)
                oB = LayerEnd(sStart, edge, d1, slopeK, outerStop)
                gNumPts = 0
                addPoint(iT, False)
                addPoint(oT, False)
                addPoint(oB, False)
                addPoint(iB, False)
                addPoint(iT, False)
                If k >= 4 Then
                    CreateLevel("DES_SURFACE_2", "r")
                    ' ABC and subbase are hatched at opposite 45 degree angles so the two layers
                    ' read apart.
                    createShape(gPts, gNumPts, "CrossHatch", If(k = 4, 45, -45))
                ElseIf pvmt = "Concrete" Then
                    CreateLevel("DES_SURFACE_1", "r")
                    createShape(gPts, gNumPts, "PATTERN_Dots")
                Else
                    CreateLevel("DES_SURFACE_1", "r")
                    createShape(gPts, gNumPts)
                    ' (nLift Mod 2) + 1 alternates 1 and 2 over the asphalt lifts drawn, so Purina
                    ' staggers each lift's blocks against the one above.
                    Purina(sStart, edge, d0, thick(k), (nLift Mod 2) + 1, stepDist, flag = ISIDE_LEFT, oT, oB, iT, iB)
                    nLift = nLift + 1
                End If
                If Not bLabeled Then
                    ' Leader tips step out by xth per note from leaoff, capped at half the layer
                    ' width, and point at mid depth of the layer.
                    tip(0) = sStart(0) + flag * Min(leaoff + nNote * xth, width / 2)
                    tip(1) = SurfaceY(inner, tip(0)) - (d0 + thick(k) / 2) / 12 * vf
                    PlaceLeaderDimension(tip, New Double(1) {noteX, noteY - nNote * xth}, thick(k) & " " & pvmtsym & " " & names(k))
                    nNote = nNote + 1
                End If
                d0 = d1
            End If
        Next k

        ' the overlay lies on the existing pavement; widening joins it at its edge
        If pvmt = "Overlay" And d0 > 0 Then
            ' d0 is now the total depth, so this line runs along the bottom of the overlay.
            createLine(LayerEnd(sStart, edge, d0, innerSlope, innerStop), LayerEnd(sStart, edge, d0, foreSlope, outerStop), True, "DES_Existing-Ground")
        ElseIf pvmt = "Widening" Then
            ' With no slope and stopX at sStart, LayerEnd returns the point straight under sStart
            ' at the total depth, so this is the vertical joint with the existing pavement.
            createLine(sStart, LayerEnd(sStart, edge, d0, Nothing, sStart(0)), True, "DES_Existing-Ground")
        End If
        If Not bLabeled And (pvmt = "Overlay" Or pvmt = "Widening") Then
            If pvmt = "Overlay" Then
                tip(0) = sStart(0) + flag * Min(leaoff + nNote * xth, width / 2)
                ' An overlay note points 1 inch under the layers; a widening note points to the
                ' middle of the existing width at half the new depth.
                tip(1) = SurfaceY(inner, tip(0)) - (d0 + 1) / 12 * vf
            Else
                tip(0) = inner(0) + flag * ex / 2
                tip(1) = SurfaceY(inner, tip(0)) - d0 / 2 / 12 * vf
            End If
            PlaceLeaderDimension(tip, New Double(1) {noteX, noteY - nNote * xth}, "EXISTING PAVEMENT")
        End If
        ' Set after the first side with pavement width, whether or not any layer had thickness.
        bLabeled = True
    End Sub

    ''' <summary>
    ''' Height of the pavement top at x, falling by the cross slope from the start point.
    ''' </summary>
    Private Function SurfaceY(ByVal start() As Double, ByVal x As Double) As Double
        ' Using the absolute distance makes both sides change the same way going out from start.
        Return start(1) + crossSlope * vertFactor * Abs(x - start(0))
    End Function

    ''' <summary>
    ''' Where the layer line, depth inches under the pavement top from top1 to top2, crosses the
    ''' slope segment. With no slope, or a crossing off the segment, the layer stops at stopX.
    ''' </summary>
    Private Function LayerEnd(ByVal top1() As Double, ByVal top2() As Double, ByVal depth As Double, ByVal slope() As Double, ByVal stopX As Double) As Double()
        ' A depth of 4 inches with vertFactor 1 lowers the layer line by 0.333.
        Dim drop As Double = depth / 12 * vertFactor
        Dim aline() As Double = {top1(0), top1(1) - drop, top2(0), top2(1) - drop}
        Dim pt(1) As Double

        If Not (slope Is Nothing) Then
            If LineLineIntersect(aline, slope, pt) Then
                ' The crossing counts only if it lies on the slope segment itself, not on its
                ' extension.
                If PointOnLine(slope, pt) Then Return pt
            End If
        End If
        pt(0) = stopX
        ' Interpolates along the lowered line, which needs top1 and top2 to differ in x;
        ' DrawLayers checks this before calling.
        pt(1) = aline(1) + (stopX - aline(0)) * (aline(3) - aline(1)) / (aline(2) - aline(0))
        Return pt
    End Function

    ''' <summary>
    ''' Places a horizontal dimension from left over width, which is negative on the left side, at
    ''' height py + vert with its text at the midpoint. The label is the absolute width from r2feet
    ''' plus addText, or addText alone when bTextOnly. Returns the height of the dimension line.
    ''' </summary>
    Public Function DimIt(ByVal left() As Double, ByVal width As Double, ByVal addText As String, ByVal vert As Double, ByVal prec As Integer, Optional ByVal bTextOnly As Boolean = False, Optional ByVal txtDist As Double = -1) As Double
        Dim p1(1) As Double
        Dim p2(1) As Double
        Dim p3(1) As Double

        p1(0) = left(0)
        p1(1) = py + vert
        p2(0) = left(0) + width
        p2(1) = p1(1)
        p3(0) = (p1(0) + p2(0)) / 2
        p3(1) = p1(1)

        DrawSection.CreateLevel("DRAFT_Text-1", "g")
        If bTextOnly Then
            DrawSection.PlaceHorizontalDimension(p1, p2, p3, addText, txtDist, "DRAFT_Text-1")
        Else
            DrawSection.PlaceHorizontalDimension(p1, p2, p3, r2feet(Abs(width), prec) & addText, txtDist, "DRAFT_Text-1")
        End If
        Return (py + vert)
    End Function

    ''' <summary>
    ''' Draws the curb outline from p1 in direction flag as one closed shape, leaves its top back
    ''' corner in nextPt, and returns its bottom and top edges through btmLine and topLines.
    ''' </summary>
    Public Function DrawCG(ByVal p1() As Double, ByVal width As Double, ByVal flag As Integer, ByRef btmLine() As Double, ByRef topLines() As Double) As Long
        Dim id As Long
        Dim p2(1) As Double
        Dim p3(1) As Double
        Dim p4(1) As Double
        Dim p5(1) As Double
        Dim p6(1) As Double

        Dim vert As Double
        Dim horz As Double
        Dim dig1 As Double
        Dim dig2 As Double
        Dim dig3 As Double

        'determine vert and horz for this curb
        Select Case width
            Case 1.5
                horz = 1
                vert = 0.125
                dig1 = 0.375
                dig2 = 0.5
                dig3 = 0.0417

            Case 1.8333
                horz = 1
                vert = 0.5
                dig1 = 0.3333
                dig2 = 0.5
                dig3 = 0.0417
            Case 2.5
                horz = 2
                vert = 0.125
                dig1 = 0.375
                dig2 = 0.5
                dig3 = -0.0833

            Case 2.8333
                horz = 2
                vert = 0.5
                dig1 = 0.3333
                dig2 = 0.5
                dig3 = -0.0833
        End Select
        'calc points
        p2(0) = p1(0) + horz * flag
        ' p2 is horz out with a rise of dig3 per foot, p3 a further vert out and dig2 up, p4 dig1
        ' further at that height; p5 lies dig2 below p1 and p6 twice dig2 below p4.
        p2(1) = p1(1) + vertFactor * horz * dig3

        p3(0) = p2(0) + vert * flag
        p3(1) = p2(1) + vertFactor * dig2

        p4(0) = p3(0) + dig1 * flag
        p4(1) = p3(1)

        p5(0) = p1(0)
        p5(1) = p1(1) - vertFactor * dig2

        p6(0) = p4(0)
        p6(1) = p4(1) - vertFactor * 2 * dig2

        ' DrawSide continues the ground from this corner past the curb.
        nextPt(0) = p4(0)
        nextPt(1) = p4(1)

        'draw
        CreateLevel("DES_Finished-Grade", "r")
        ' An overlay puts the curb on the existing-ground level instead.
        If pvmt = "Overlay" Then CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        addPoint(p1, False)
        addPoint(p2, False)
        addPoint(p3, False)
        addPoint(p4, False)
        addPoint(p6, False)
        addPoint(p5, False)
        addPoint(p1, False)
        id = createShape(gPts, gNumPts)

        ' btmLine runs along the bottom from p6 to p5; topLines lists the top from p4 back to p1.
        btmLine(0) = p6(0)
        btmLine(1) = p6(1)
        btmLine(2) = p5(0)
        btmLine(3) = p5(1)

        topLines(0) = p4(0)
        topLines(1) = p4(1)
        topLines(2) = p3(0)
        topLines(3) = p3(1)
        topLines(4) = p2(0)
        topLines(5) = p2(1)
        topLines(6) = p1(0)
        topLines(7) = p1(1)

        Return (id)
    End Function

    ''' <summary>
    ''' Draws the sidewalk from p1 as a dotted rectangle sloping by swslope over width and swthick
    ''' deep, then a second dotted rectangle 0.333 deep under it; topLine returns its top from the
    ''' far corner back to p1.
    ''' </summary>
    Public Function DrawSidewalk(ByVal p1() As Double, ByVal width As Double, ByVal flag As Integer, ByRef topLine() As Double) As Long
        Dim id As Long
        Dim p2(1) As Double
        Dim p3(1) As Double
        Dim p4(1) As Double

        p2(0) = p1(0) + width * flag
        ' Positive swslope raises the far end: width 5 with swslope 0.02 and vertFactor 1 lifts it
        ' 0.1.
        p2(1) = p1(1) + width * vertFactor * swslope
        p3(0) = p2(0)
        p3(1) = p2(1) - vertFactor * swthick
        p4(0) = p1(0)
        p4(1) = p1(1) - vertFactor * swthick

        ' nextPt is the bottom corner under p1.
        nextPt(0) = p4(0)
        nextPt(1) = p4(1)


        'create dots rectangle
        CreateLevel("DES_Finished-Grade", "r")
        If pvmt = "Overlay" Then CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        addPoint(p1, False)
        addPoint(p2, False)
        addPoint(p3, False)
        addPoint(p4, False)
        addPoint(p1, False)
        id = createShape(gPts, gNumPts, "PATTERN_Dots")

        topLine(0) = p2(0)
        topLine(1) = p2(1)
        topLine(2) = p1(0)
        topLine(3) = p1(1)

        ' p1 is reused for the lower rectangle; as an array argument shares its elements with the
        ' caller, this also changes the caller's array.
        p1(0) = p4(0)
        p1(1) = p4(1) - vertFactor * 0.333
        p2(0) = p3(0)
        p2(1) = p3(1) - vertFactor * 0.333

        'create whitespace rectangle
        CreateLevel("DES_SURFACE_2", "r")
        gNumPts = 0
        addPoint(p1, False)
        addPoint(p2, False)
        addPoint(p3, False)
        addPoint(p4, False)
        addPoint(p1, False)
        createShape(gPts, gNumPts, "PATTERN_Dots")

        Return (id)
    End Function

    ''' <summary>
    ''' Draws existing ground 8 out each way from p1 with fixed offsets in drawing units, not scaled
    ''' by vertFactor, higher to the left and lower to the right.
    ''' </summary>
    Public Sub DrawExisting(ByVal p1() As Double)
        CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        Dim p2(1) As Double
        p2(0) = p1(0) - 8
        p2(1) = p1(1) + 1.2
        addPoint(p2, False)
        p2 = New Double(1) {}
        p2(0) = p1(0) - 5
        p2(1) = p1(1) + 1.0
        addPoint(p2, False)
        p2 = New Double(1) {}
        p2(0) = p1(0) - 3
        p2(1) = p1(1) + 0.3
        addPoint(p2, False)
        addPoint(p1, False)
        p2 = New Double(1) {}
        p2(0) = p1(0) + 4
        p2(1) = p1(1) - 0.5
        addPoint(p2, False)
        p2 = New Double(1) {}
        p2(0) = p1(0) + 6
        p2(1) = p1(1) - 0.8
        addPoint(p2, False)
        p2 = New Double(1) {}
        p2(0) = p1(0) + 8
        p2(1) = p1(1) - 1.3
        addPoint(p2, False)
        createLineString(gPts, gNumPts)
    End Sub

    ''' <summary>
    ''' Draws one ground line across the section: from 8 left of p2 (the left catch point) to p2,
    ''' then straight to 3 left of p1 (the right catch point), through p1 and on to 8 right of it.
    ''' </summary>
    Public Sub DrawExisting2(ByVal p1() As Double, ByVal p2() As Double)
        CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        Dim p3(1) As Double
        p3(0) = p2(0) - 8
        p3(1) = p2(1) + 1.2
        addPoint(p3, False)
        addPoint(p2, False)

        p3 = New Double(1) {}
        p3(0) = p1(0) - 3
        p3(1) = p1(1) + 0.3
        addPoint(p3, False)
        addPoint(p1, False)

        p3 = New Double(1) {}
        p3(0) = p1(0) + 4
        p3(1) = p1(1) - 0.5
        addPoint(p3, False)

        p3 = New Double(1) {}
        p3(0) = p1(0) + 6
        p3(1) = p1(1) - 0.8
        addPoint(p3, False)
        p3 = New Double(1) {}
        p3(0) = p1(0) + 8
        p3(1) = p1(1) - 1.3
        addPoint(p3, False)
        createLineString(gPts, gNumPts)
    End Sub

    ''' <summary>
    ''' Far corner set by DrawCG and DrawSidewalk for their callers.
    ''' </summary>
    Dim nextPt(1) As Double
    ''' <summary>
    ''' Holds x,y pairs, so about 50 points per line or shape; every figure resets gNumPts to 0
    ''' before adding points.
    ''' </summary>
    Dim gPts(100) As Double 'array of points for creating lines and shapes
    Dim gNumPts As Integer


    ''' <summary>
    ''' Draws a vertical extension line at p1's x. With btmY -1 it starts 0.35 above p1, otherwise
    ''' at py + vert; with topY -1 it ends 0.2666 above py + vert + dist, otherwise 0.1333 above
    ''' topY.
    ''' </summary>
    Public Sub LineUp(ByVal p1() As Double, ByVal vert As Double, ByVal dist As Double, Optional ByVal btmY As Double = -1, Optional ByVal topY As Double = -1)
        Dim valX As Double
        Dim valY1 As Double
        Dim valY2 As Double

        CreateLevel("DRAFT_Text-1", "g")
        valX = p1(0)
        If btmY = -1 Then
            valY1 = p1(1) + 0.35
        Else
            valY1 = py + vert
        End If
        If topY = -1 Then
            valY2 = (py + vert) + dist + 0.2666
        Else
            valY2 = (topY) + 0.1333
        End If

        createLine(New Double(1) {valX, valY1}, New Double(1) {valX, valY2}, False, "DRAFT_Text-1")
    End Sub

    ''' <summary>
    ''' Splits one asphalt lift between left and right into 2-foot blocks with 2-foot gaps,
    ''' following the slope of the top line, down inches below it and thickness inches deep. Flag 2
    ''' shifts the start by one block so its blocks fill the gaps of a flag 1 lift: going right with
    ''' stepDist 0, flag 1 draws 0-2, 4-6 and flag 2 draws 2-4, 6-8.
    ''' </summary>
    Public Sub Purina(ByVal left() As Double, ByVal right() As Double, ByVal down As Double, ByVal thickness As Double, ByVal flag As Integer, ByVal stepDist As Double, ByVal bRightToLeft As Boolean, Optional ByVal seTopO() As Double = Nothing, Optional ByVal seBotO() As Double = Nothing, Optional ByVal seTopI() As Double = Nothing, Optional ByVal seBotI() As Double = Nothing)


        'will draw a Purina with the long part oriented toward the left side
        'If bRightToLeft is true, will start drawing from the right side, otherwise from the left side
        Dim lift As Double
        Dim stepOffset As Double
        Dim little As Double
        Dim bFirst As Boolean
        Dim p1(1) As Double
        Dim p2(1) As Double
        Dim p3(1) As Double
        Dim p4(1) As Double
        Dim p5(1) As Double
        Dim p6(1) As Double

        If left(0) = right(0) Then Exit Sub

        'draw a Purina from left to right
        'long part oriented toward left edge
        CreateLevel("DES_SURFACE_1", "r")
        ' Inches to drawing height.
        down = down / 12 * vertFactor
        thickness = thickness / 12 * vertFactor
        ' little is the signed block length; stepOffset is applied once, to the first block of a
        ' flag 1 lift or to the start of a flag 2 lift.
        If bRightToLeft Then
            little = -2
            stepOffset = -stepDist
        Else
            little = 2
            stepOffset = +stepDist
        End If
        Dim slope As Double
        slope = (right(1) - left(1)) / (right(0) - left(0))

        p5(0) = left(0)
        p5(1) = left(1) - down

        ' The end comes from the layer's outer bottom corner when given, so the blocks stop where
        ' the layer does.
        If Not (seBotO Is Nothing) Then
            p6(0) = seBotO(0)
            p6(1) = seBotO(1)
        Else
            p6(0) = right(0)
            p6(1) = right(1) - down
        End If
        bFirst = True
        If flag = 2 Then
            p5(0) = p5(0) + little + stepOffset
            p5(1) = p5(1) + little * slope + stepOffset * slope
            bFirst = False
        End If
        p1(0) = p5(0)
        p1(1) = p5(1)
        ' Runs until the next block would start past the end.
        Do While bRightToLeft And p1(0) >= p6(0) Or _
            Not bRightToLeft And p1(0) <= p6(0)
            p2(0) = p1(0) + little
            p2(1) = p1(1) + little * slope
            If bFirst Then
                p2(0) = p2(0) + stepOffset
                p2(1) = p2(1) + stepOffset * slope
            End If
            p3(0) = p2(0)
            p3(1) = p2(1) - thickness
            p4(0) = p1(0)
            p4(1) = p1(1) - thickness
            ' The first block of a flag 1 lift takes its inner side from the layer's inner end
            ' points, so it follows an inner slope.
            If bFirst And Not (seBotI Is Nothing) Then
                p1(0) = seTopI(0)
                p1(1) = seTopI(1)
                p4(0) = seBotI(0)
                p4(1) = seBotI(1)
                p5(0) = seTopI(0)
                p5(1) = seTopI(1)
            End If
            bFirst = False
            ' A block running more than 0.1 past the end is cut to the layer's outer corners, or
            ' to p6 straight down when none are given.
            If bRightToLeft And p2(0) < p6(0) - 0.1 Or _
                 Not bRightToLeft And p2(0) > p6(0) + 0.1 Then
                If Not (seTopO Is Nothing) Then
                    p2(0) = seTopO(0)
                    p2(1) = seTopO(1)
                    p3(0) = seBotO(0)
                    p3(1) = seBotO(1)
                Else
                    p2(0) = p6(0)
                    p2(1) = p6(1)
                    p3(0) = p2(0)
                    p3(1) = p2(1) - thickness
                End If
            End If

            gNumPts = 0
            addPoint(p1, False)
            addPoint(p2, False)
            addPoint(p3, False)
            addPoint(p4, False)
            addPoint(p1, False)
            createShape(gPts, gNumPts, , , True)

            'setup for next point
            p1(0) = p2(0) + little
            p1(1) = p2(1) + little * slope
        Loop
    End Sub
    ''' <summary>
    ''' Formats x with prec decimals and appends unitsym, so 12.5 with prec 2 gives 12.50; prec 0 or
    ''' less uses the default conversion.
    ''' </summary>
    Function r2feet(ByVal x As Double, Optional ByVal prec As Integer = -1) As String
        If prec <= 0 Then
            Return (x & unitsym)
        End If
        Dim form As String = "0." & New String("0"c, prec)
        Return (x.ToString(form) & unitsym)
    End Function
End Module
