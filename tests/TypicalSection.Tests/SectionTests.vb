Imports TypicalSection

''' <summary>
''' The rules the drawing rests on, through the drawing code itself, with the profile grade point
''' at (0,0) unless said otherwise.
''' </summary>
Public Class SectionTests
    Implements IClassFixture(Of Host)

    ''' <summary>The form's defaults as btnApply leaves them in the globals.</summary>
    Private Shared Sub Defaults()
        ' Starts each test on a new Application with the level list set, so the levels exist
        ' before any drawing; the globals below are then reset because the tests change them
        ' freely and run one after another.
        Host.NewSession()
        ' vertFactor 2 doubles every drawn elevation: with crossSlope -0.02 the shoulder edge 22
        ' ft out lands at y = 22 × 0.02 × 2 = -0.88, as the tests expect.
        pvmt = "Asphalt" : crossSlope = -0.02 : vertFactor = 2
        ' Thicknesses are in inches and are also doubled when drawn: four 1.5 in lifts give 6/12 ×
        ' 2 = 1 ft, so the ABC top sits at -1, and a1 = 12 puts its bottom at -3.
        t4 = 1.5 : t3 = 1.5 : t2 = 1.5 : t1 = 1.5 : a1 = 12 : s1 = 12 : bSafetyEdge = False
        ' A 12 ft width at 6:1 drops 12/6 × 2 = 4 ft drawn, which gives the catch point (34,-4.88)
        ' from the shoulder edge (22,-0.88).
        wzo = 12 : zso = 6 : wzm = 12 : zsm = 6
        ' wli 12 plus wls 10 on each side put both shoulder edges at x = ±22, the x value most
        ' expected points start from.
        wls = 10 : wlo = 0 : wli = 12 : wlis = 0 : wlm = 0 : wrm = 0 : wris = 0 : wri = 12 : wro = 0 : wrs = 10
        medType = "None" : medCurbType = "None" : wcm = 0
        ltCurbType = "None" : rtCurbType = "None" : wcl = 0 : wcr = 0 : wsl = 0 : wsr = 0 : lb = 0 : rb = 0
        le = 0 : re = 0 : bLeftOpp = True : bRightOpp = True
        ' A 5 ft sidewalk rises 5 × 0.02 × 2 = 0.2 and is 0.3333 × 2 = 0.6666 thick, as in the
        ' sidewalk shape of the curb test.
        swslope = 0.02 : swthick = 0.3333 : textHeight = 0.07
        ' These offsets are added to the dimension base: with py = 50, crbDim gives a line at 54
        ' and botDim one at 60; exdimline puts the existing-width line at y = -12.
        crbDim = 4 : medDim = 6 : botDim = 10 : topDim = 15 : exdimline = -12
        xth = 1 : l_vert = 3 : l_dist = 11 : leaoff = 3
        unitsym = "'" : pvmtsym = "Inches" : unitprec = 0
        ' gGraphicGroup 1 is the "gg=1" that appears in the expected element lines.
        gUseDimensions = True : gGraphicGroup = 1
    End Sub

    ''' <summary>
    ''' The input is fed as standard input with a line feed appended; the default "0 0" places the
    ''' profile grade point at the origin, and the returned text is everything printed during the
    ''' draw.
    ''' </summary>
    Private Shared Function Draw(Optional ByVal input As String = "0 0") As String
        Return Host.Run(Sub() CreateSection.CreateTypicalSection(), input & vbLf)
    End Function

    <Fact>
    Public Sub AResetDrawsNothing()
        ' A reset in place of a point must end the command before any element is added.
        Defaults()
        Dim output As String = Draw("reset")
        Assert.Contains("ustn input: reset", output)
        Assert.DoesNotContain("ustn add", output)
    End Sub

    <Fact>
    Public Sub LayersEndOnTheZSlopeAndStraightDownPastIt()
        Defaults()
        ' The ABC corner (25.4091,-2.0164) is where its top, -1 - 0.04x, meets the foreslope -0.88
        ' - (x - 22)/3: x(1/3 - 0.04) = 7.4533 gives x = 25.409; the subbase bottom at x = 34 is
        ' -5 - 0.04 × 34 = -6.36.
        Dim output As String = Draw()
        ' foreslope from the shoulder edge (22,-0.88) to the catch point (34,-4.88)
        Assert.Contains("add line level=DES_Finished-Grade points=(0,0) (22,-0.88) (34,-4.88)", output)
        ' the ABC meets the foreslope at both corners, the subbase bottom passes the catch point
        Assert.Contains("add shape level=DES_SURFACE_2 points=(0,-1) (25.4091,-2.0164) (32.2273,-4.2891) (0,-3) (0,-1) gg=1", output)
        Assert.Contains("add shape level=DES_SURFACE_2 points=(0,-3) (32.2273,-4.2891) (34,-6.36) (0,-5) (0,-3) gg=1", output)
        ' The left half is the mirror of the right, and its ABC is rewritten with the crosshatch
        ' pattern rather than added.
        Assert.Contains("rewrite shape level=DES_SURFACE_2 points=(0,-1) (-25.4091,-2.0164) (-32.2273,-4.2891) (0,-3) (0,-1) gg=1 pattern=crosshatch(0.6,0.6,0.7854,0.7854)", output)
    End Sub

    <Fact>
    Public Sub LiftBlocksAlternateLikeACheckerboardCentredOnTheProfileGrade()
        Defaults()
        ' A 1.5 in lift is drawn 0.25 deep, so each block's bottom is its top minus 0.25, and the
        ' top follows the -0.04 drawn slope.
        Dim output As String = Draw()
        ' top lift: blocks 1 ft either side of the profile grade, then every 4 ft
        Assert.Contains("add shape level=DES_SURFACE_1 points=(0,0) (1,-0.04) (1,-0.29) (0,-0.25) (0,0) gg=1 filled", output)
        Assert.Contains("add shape level=DES_SURFACE_1 points=(0,0) (-1,-0.04) (-1,-0.29) (0,-0.25) (0,0) gg=1 filled", output)
        Assert.Contains("add shape level=DES_SURFACE_1 points=(3,-0.12) (5,-0.2) (5,-0.45) (3,-0.37) (3,-0.12) gg=1 filled", output)
        ' second lift fills the gaps of the first
        Assert.Contains("add shape level=DES_SURFACE_1 points=(1,-0.29) (3,-0.37) (3,-0.62) (1,-0.54) (1,-0.29) gg=1 filled", output)
        ' No second-lift block may sit under the first top-lift block.
        Assert.DoesNotContain("points=(0,-0.25) (1,-0.29)", output)
    End Sub

    <Fact>
    Public Sub SafetyEdgeCutsTheTopThreeLiftsAt30Degrees()
        Defaults()
        ' A single 6 in concrete lift is 1 ft deep when drawn, so the cut must end at y = -1.
        pvmt = "Concrete" : t4 = 6 : t3 = 0 : t2 = 0 : t1 = 0 : bSafetyEdge = True
        Dim output As String = Draw()
        Dim line As String = output.Split(CChar(vbLf)).First(Function(l) l.StartsWith("ustn add shape level=DES_SURFACE_1"))
        Assert.StartsWith("ustn add shape level=DES_SURFACE_1 points=(0,0) (22,-0.88) (22.", line)
        ' Points are pulled out of the element line; the third point is the foot of the cut on the
        ' lift's top edge.
        Dim pts = Text.RegularExpressions.Regex.Matches(line, "\(([-\d.]+),([-\d.]+)\)")
        Dim dx As Double = CDbl(pts(2).Groups(1).Value) - 22
        Dim dy As Double = -0.88 - CDbl(pts(2).Groups(2).Value)
        ' dy is divided by vertFactor to undo the vertical doubling before the angle is measured.
        Assert.Equal(30, Math.Atan(dy / vertFactor / dx) * 180 / Math.PI, 2)
        Assert.Equal(-1, CDbl(pts(3).Groups(2).Value), 4)
        Assert.Contains("pattern=area(PATTERN_Dots", line & output)
        ' the ABC under it still runs out to the foreslope
        Assert.Contains("add shape level=DES_SURFACE_2 points=(0,-1) (25.4091,-2.0164)", output)
    End Sub

    <Fact>
    Public Sub CurbSidewalkBenchAndZSlopeFollowTheShoulder()
        Defaults()
        ' The gutter falls 2 in (0.3332 drawn) over 2 ft, the 6 in face rises 1 ft drawn with a
        ' 0.125 batter, and the curb top ends at 22 + 2.5 = 24.5.
        rtCurbType = "Barrier" : wcr = 2.5 : wsr = 5 : rb = 4
        Dim output As String = Draw()
        ' gutter 2 ft falling 2 in, 6 in face, top of curb; the layers stop under the gutter lip
        Assert.Contains("add shape level=DES_Finished-Grade points=(22,-0.88) (24,-1.2132) (24.125,-0.2132) (24.5,-0.2132) (24.5,-2.2132) (22,-1.88) (22,-0.88)", output)
        Assert.Contains("add shape level=DES_SURFACE_2 points=(0,-3) (22,-3.88) (22,-5.88) (0,-5) (0,-3)", output)
        ' sidewalk rising at 2 %, bench rising toward the road, then the 6:1 Z-slope
        Assert.Contains("add shape level=DES_Finished-Grade points=(24.5,-0.2132) (29.5,-0.0132) (29.5,-0.6798) (24.5,-0.8798) (24.5,-0.2132)", output)
        ' The 4 ft bench rises 4 × 0.04 = 0.16 to 0.1468, then the 12 ft Z-slope drops 4.
        Assert.Contains("add line level=DES_Finished-Grade points=(29.5,-0.0132) (33.5,0.1468) (45.5,-3.8532)", output)
        Assert.Contains("text=""BARRIER CURB""", output)
        Assert.Contains("text=""5' SIDEWALK""", output)

        Defaults()
        ' With bRightOpp False the same bench falls instead: -0.0132 - 0.16 = -0.1732.
        rtCurbType = "Barrier" : wcr = 2.5 : wsr = 5 : rb = 4 : bRightOpp = False
        Assert.Contains("add line level=DES_Finished-Grade points=(29.5,-0.0132) (33.5,-0.1732) (45.5,-4.1732)", Draw())
    End Sub

    <Fact>
    Public Sub DepressedMedianFallsFromTheInsideEdgesToTheCentre()
        Defaults()
        ' The median slope drops 12/6 × 2 = 4 from the inside edge at 14 to x = 2 and is level
        ' from there to the centre; wlis 4 moves the shoulder edge to 14 + 4 + 22 = 40, where the
        ' fall over 26 ft is 26 × 0.04 = 1.04.
        medType = "Depressed" : wlm = 14 : wrm = 14 : wlis = 4 : wris = 4
        Dim output As String = Draw()
        ' 12 ft at 6:1 from the inside edge, then level to the centre; pavement from 14 ft out
        Assert.Contains("add line level=DES_Finished-Grade points=(0,-4) (2,-4) (14,0) (40,-1.04) (52,-5.04)", output)
        Assert.Contains("add line level=DES_Finished-Grade points=(0,-4) (-2,-4) (-14,0) (-40,-1.04) (-52,-5.04)", output)
        ' the layers end on the median slope too: the ABC from (11.3214,-0.8929) down to (5.9643,-2.6786)
        Assert.Contains("add shape level=DES_SURFACE_2 points=(11.3214,-0.8929) (43.4091,-2.1764) (50.2273,-4.4491) (5.9643,-2.6786) (11.3214,-0.8929)", output)
        Assert.Contains("text=""14' MEDIAN""", output)
    End Sub

    <Fact>
    Public Sub RaisedMedianCurbsFaceThePavementAndTheirTopRunsToTheCentre()
        Defaults()
        ' The curb faces the pavement at x = wlm = 3, its top ends at 3 - wcm = 1.5, and the top
        ' line then runs level to the centre.
        medType = "Barrier" : medCurbType = "Barrier" : wcm = 1.5 : wlm = 3 : wrm = 3
        Dim output As String = Draw()
        Assert.Contains("add shape level=DES_Finished-Grade points=(3,0) (2,0.0834) (1.875,1.0834) (1.5,1.0834) (1.5,-0.9166) (3,-1) (3,0)", output)
        Assert.Contains("add line level=DES_Finished-Grade points=(1.5,1.0834) (0,1.0834)", output)
        Assert.Contains("add line level=DES_Finished-Grade points=(3,0) (25,-0.88) (37,-4.88)", output)
    End Sub

    <Fact>
    Public Sub WideningLaysTheNewLayersOnlyOutsideTheExistingPavement()
        Defaults()
        ' With t1 = 0, three lifts are 0.75 ft deep, so the ABC and subbase reach -4.75 at the
        ' crown; at x = 20 the existing edge line drops to -4.75 - 0.8 = -5.55.
        pvmt = "Widening" : t1 = 0 : le = 16 : re = 20
        Dim output As String = Draw()
        Assert.Contains("add shape level=DES_SURFACE_1 points=(20,-0.8) (22,-0.88)", output)
        Assert.Contains("add shape level=DES_SURFACE_1 points=(-16,-0.64) (-22,-0.88)", output)
        Assert.DoesNotContain("DES_SURFACE_1 points=(0,0)", output)
        Assert.Contains("add line level=DES_Existing-Ground points=(20,-0.8) (20,-5.55) gg=1 style=3", output)
        Assert.Contains("text=""1.5 Inches Widen Top Lift""", output)
        ' the existing widths are dimensioned under the section
        Assert.Contains("add line level=DRAFT_Text-1 points=(0,-12) (20,-12)", output)
        Assert.Contains("text=""20' EXISTING""", output)
    End Sub

    <Fact>
    Public Sub OverlayCurbsAndGroundAreExisting()
        Defaults()
        ' With the ABC and subbase set to zero, only the lifts and the existing items drawn with
        ' style 3 are left; the existing pavement line starts 0.75 below the grade.
        pvmt = "Overlay" : t1 = 0 : a1 = 0 : s1 = 0 : ltCurbType = "Mountable" : wcl = 2.8333
        Dim output As String = Draw()
        Assert.Contains("add shape level=DES_Existing-Ground points=(-22,-0.88) (-24,-1.2132) (-24.5,-0.2132) (-24.8333,-0.2132)", output)
        Assert.Contains("add line level=DES_Existing-Ground points=(0,-0.75) (-22,-1.63) gg=1 style=3", output)
        ' no ground line across the road: one piece at each catch point
        Assert.Contains("add line level=DES_Existing-Ground points=(26,-3.68) (29,-3.88) (31,-4.58) (34,-4.88) (38,-5.38)", output)
        Assert.Contains("text=""EXISTING PAVEMENT""", output)
    End Sub

    <Fact>
    Public Sub ExistingGroundRunsThroughBothCatchPoints()
        Defaults()
        ' A single existing-ground line is expected, passing through both catch points.
        Assert.Contains("add line level=DES_Existing-Ground points=(-42,-3.68) (-34,-4.88) (31,-4.58) (34,-4.88) (38,-5.38) (40,-5.68) (42,-6.18)", Draw())
    End Sub

    <Fact>
    Public Sub CurbShapesFollowTheirWidth()
        Defaults()
        ' DrawCG fills btm with two points and tops with four, which the asserts below read back.
        Dim btm(3), tops(7) As Double
        ' Only the width 1.8333 is passed, and the shape must come out as the mountable one; the
        ' -1 draws the curb toward negative x.
        Dim output As String = Host.Run(Sub() CreateSection.DrawCG(New Double() {0, 0}, 1.8333, -1, btm, tops))
        ' mountable median curb: 1 ft gutter rising 1/2 in, 6 in face battered 6 in, 4 in top
        Assert.Contains("points=(0,0) (-1,0.0834) (-1.5,1.0834) (-1.8333,1.0834) (-1.8333,-0.9166) (0,-1) (0,0)", output)
        Assert.Equal({-1.8333, 1.0834, -1.5, 1.0834, -1, 0.0834, 0, 0}, tops.Select(Function(v) Math.Round(v, 4)))
        Assert.Equal({-1.8333, -0.9166, 0, -1.0}, btm.Select(Function(v) Math.Round(v, 4)))
    End Sub

    <Fact>
    Public Sub NarrowDimensionsPutTheirTextOutsideAndStackAboveTheProfileGrade()
        Defaults()
        ' DimIt stacks from the private py, so it is set directly to make the expected heights
        ' known.
        Host.SetField(GetType(CreateSection), "py", 50.0)
        Dim y As Double
        ' A 2.5 ft width is too narrow for its text: extension lines come in from both sides, and
        ' the text is placed 1 past the right one, at 13.5, one unit above the line.
        Dim output As String = Host.Run(Sub() y = CreateSection.DimIt(New Double() {10, 0}, 2.5, "BARRIER CURB", crbDim, 0, True))
        Assert.Equal(54, y)
        Assert.Contains("add line level=DRAFT_Text-1 points=(8,54) (10,54)", output)
        Assert.Contains("add line level=DRAFT_Text-1 points=(12.5,54) (25,54)", output)
        Assert.Contains("add text level=DRAFT_Text-1 at=(13.5,55) gg=1 just=LeftCenter height=0.07 text=""BARRIER CURB""", output)
        ' A negative width dimensions toward the left, from 10 back to -2, with centred text at
        ' the midpoint 4; the 12 ft width is prefixed to " LANE".
        output = Host.Run(Sub() y = CreateSection.DimIt(New Double() {10, 0}, -12, " LANE", botDim, 0))
        Assert.Equal(60, y)
        Assert.Contains("add line level=DRAFT_Text-1 points=(-2,60) (10,60)", output)
        Assert.Contains("add text level=DRAFT_Text-1 at=(4,61) gg=1 just=CenterCenter height=0.07 text=""12' LANE""", output)
    End Sub

    <Fact>
    Public Sub LinesMeetOnlyWhenNotParallelAndPointsLieOnlyWithinTheSegment()
        Dim pt(1) As Double
        Dim t As Type = GetType(CreateSection)
        ' Parallel lines, both with slope 0.1, must not report a meeting point.
        Assert.False(CBool(Host.CallPrivate(Nothing, t, "LineLineIntersect", New Double() {0, 0, 10, 1}, New Double() {0, 2, 10, 3}, pt)))
        Assert.True(CBool(Host.CallPrivate(Nothing, t, "LineLineIntersect", New Double() {0, 0, 10, -1}, New Double() {5, 5, 5, 10}, pt)))
        Assert.Equal({5, -0.5}, pt)
        Assert.True(CBool(Host.CallPrivate(Nothing, t, "PointOnLine", New Double() {0, 0, 10, -1}, New Double() {10, -1})))
        ' (20,-2) lies on the line extended but past the segment's end.
        Assert.False(CBool(Host.CallPrivate(Nothing, t, "PointOnLine", New Double() {0, 0, 10, -1}, New Double() {20, -2})))
    End Sub

    <Fact>
    Public Sub AMixedFractionReadsAsItsValueWhateverTheSign()
        Dim t As Type = GetType(CreateSection)
        ' The fraction part keeps the sign of the whole value, so -2.25 reads "-2 1/4" and -0.25
        ' has no whole part.
        Assert.Equal("2 3/4", Host.CallPrivate(Nothing, t, "formatValue", 2.75, 5, 0))
        Assert.Equal("-2 1/4", Host.CallPrivate(Nothing, t, "formatValue", -2.25, 5, 0))
        Assert.Equal("-1/4", Host.CallPrivate(Nothing, t, "formatValue", -0.25, 5, 0))
    End Sub

    <Fact>
    Public Sub AMissingLevelIsReportedThenAdded()
        ' The empty level list only affects the session created next; it is restored at once so
        ' later sessions get the levels again.
        Environment.SetEnvironmentVariable("USTN_LEVELS", "")
        ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application
        Environment.SetEnvironmentVariable("USTN_LEVELS", Host.Levels)
        ' The missing-level message box would block the test, so MsgCatcher answers it and keeps
        ' its text.
        Using m As New MsgCatcher()
            Dim output As String = Host.Run(Sub() DrawSection.CreateLevel("DES_SURFACE_1", "r"))
            Assert.Equal({"Level: DES_SURFACE_1 is not defined in the active Roadway Level Library, or the level library is not loaded."}, m.Texts)
            Assert.Contains("ustn add level DES_SURFACE_1", output)
            Assert.Equal(3, ustnInterface.uStnApp.ActiveSettings.Level.ElementColor)
        End Using
    End Sub

End Class
