Imports System.Math
Partial Module CreateSection
    Dim px As Double
    Dim py As Double

    Public Const ISIDE_RIGHT As Integer = 1
    Public Const ISIDE_LEFT As Integer = -1
    Public Const ISIDE_ON As Integer = 0

    Public Function DimIt(ByVal left() As Double, ByVal width As Double, ByVal addText As String, ByVal vert As Double, ByVal prec As Integer, Optional ByVal bTextOnly As Boolean = False, Optional ByVal txtDist As Double = -1) As Double
        Dim p1(1) As Double
        Dim p2(1) As Double
        Dim p3(1) As Double

        p1(0) = left(0)
        ' The dimension sits at py + vert whatever left(1) is. Returning that y lets callers stack
        ' later dimensions.
        p1(1) = py + vert
        p2(0) = left(0) + width
        p2(1) = p1(1)
        p3(0) = (p1(0) + p2(0)) / 2
        p3(1) = p1(1)

        DrawSection.CreateLevel("DRAFT_Text-1", "g")
        If bTextOnly Then
            DrawSection.PlaceHorizontalDimension(p1, p2, p3, addText, txtDist, "DRAFT_Text-1")
        Else
            ' Abs keeps the label positive when width is negative, which happens when measuring
            ' leftward.
            DrawSection.PlaceHorizontalDimension(p1, p2, p3, r2feet(Abs(width), prec) & addText, txtDist, "DRAFT_Text-1")
        End If
        Return (py + vert)
    End Function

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
        ' Horizontal offsets take the flag sign, while vertical offsets are scaled by vertFactor.
        p2(1) = p1(1) + vertFactor * horz * dig3

        p3(0) = p2(0) + vert * flag
        p3(1) = p2(1) + vertFactor * dig2

        p4(0) = p3(0) + dig1 * flag
        p4(1) = p3(1)

        p5(0) = p1(0)
        p5(1) = p1(1) - vertFactor * dig2

        p6(0) = p4(0)
        p6(1) = p4(1) - vertFactor * 2 * dig2

        nextPt(0) = p4(0)
        nextPt(1) = p4(1)

        'draw
        CreateLevel("DES_Finished-Grade", "r")
        If pvmt = "Overlay" Then CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        addPoint(p1, False)
        addPoint(p2, False)
        addPoint(p3, False)
        addPoint(p4, False)
        ' p6 comes before p5 so the outline closes back to p1 without crossing itself.
        addPoint(p6, False)
        addPoint(p5, False)
        addPoint(p1, False)
        id = createShape(gPts, gNumPts)

        btmLine(0) = p6(0)
        btmLine(1) = p6(1)
        btmLine(2) = p5(0)
        btmLine(3) = p5(1)

        ' Top segments run from the outer point p4 back to p1, the reverse of the drawing order.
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

    Public Function DrawSidewalk(ByVal p1() As Double, ByVal width As Double, ByVal flag As Integer, ByRef topLine() As Double) As Long
        Dim id As Long
        Dim p2(1) As Double
        Dim p3(1) As Double
        Dim p4(1) As Double

        p2(0) = p1(0) + width * flag
        ' The far edge rises by width * swslope, scaled by vertFactor; for a width of 5 and a
        ' swslope of 0.02 that is 0.1 * vertFactor.
        p2(1) = p1(1) + width * vertFactor * swslope
        p3(0) = p2(0)
        p3(1) = p2(1) - vertFactor * swthick
        p4(0) = p1(0)
        p4(1) = p1(1) - vertFactor * swthick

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

        ' p1 is passed ByVal, but it is an array, so these writes also change the caller's array.
        p1(0) = p4(0)
        ' This second rectangle hangs 0.333 below the sidewalk bottom, which is formed by p4 and
        ' p3.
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

    Public Sub DrawExisting(ByVal p1() As Double)
        CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        Dim p2(1) As Double
        ' The profile offsets are fixed in drawing units, running left to right through p1 from 8
        ' left to 8 right.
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

    Public Sub DrawExisting2(ByVal p1() As Double, ByVal p2() As Double)
        CreateLevel("DES_Existing-Ground", "g")
        gNumPts = 0
        Dim p3(1) As Double
        ' The profile starts 8 left of p2, then jumps from p2 to 3 left of p1, so p2 is expected
        ' to lie left of p1.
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

    Dim nextPt(1) As Double
    Dim gPts(100) As Double 'array of points for creating lines and shapes
    Dim gNumPts As Integer


    Public Sub LineUp(ByVal p1() As Double, ByVal vert As Double, ByVal dist As Double, Optional ByVal btmY As Double = -1, Optional ByVal topY As Double = -1)
        Dim valX As Double
        Dim valY1 As Double
        Dim valY2 As Double

        CreateLevel("DRAFT_Text-1", "g")
        valX = p1(0)
        ' The value -1 acts as the "not given" marker, so -1 itself cannot be passed as a
        ' coordinate. Any other btmY only switches the start to py + vert.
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
        ' down and thickness arrive in inches; dividing by 12 gives feet before vertical scaling,
        ' so 6 becomes 0.5 * vertFactor.
        down = down / 12 * vertFactor
        thickness = thickness / 12 * vertFactor
        If bRightToLeft Then
            little = -2
            stepOffset = -stepDist
        Else
            little = 2
            stepOffset = +stepDist
        End If
        Dim slope As Double
        ' The equal-x exit above keeps this division from being by zero.
        slope = (right(1) - left(1)) / (right(0) - left(0))

        p5(0) = left(0)
        p5(1) = left(1) - down

        If Not (seBotO Is Nothing) Then
            p6(0) = seBotO(0)
            p6(1) = seBotO(1)
        Else
            p6(0) = right(0)
            p6(1) = right(1) - down
        End If
        bFirst = True
        ' With flag 2 the first block position is skipped, so blocks start one block plus one gap
        ' further along and alternate with a flag-1 run.
        If flag = 2 Then
            p5(0) = p5(0) + little + stepOffset
            p5(1) = p5(1) + little * slope + stepOffset * slope
            bFirst = False
        End If
        p1(0) = p5(0)
        p1(1) = p5(1)
        ' VB evaluates And before Or, so this reads (right-to-left And not past end) Or
        ' (left-to-right And not past end).
        Do While bRightToLeft And p1(0) >= p6(0) Or _
            Not bRightToLeft And p1(0) <= p6(0)
            ' Each block spans little (2) horizontally, and the next starts a further 2 on,
            ' leaving an equal gap between blocks.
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
            ' seTopI is read whenever seBotI is given, so both must be passed together.
            If bFirst And Not (seBotI Is Nothing) Then
                p1(0) = seTopI(0)
                p1(1) = seTopI(1)
                p4(0) = seBotI(0)
                p4(1) = seBotI(1)
                p5(0) = seTopI(0)
                p5(1) = seTopI(1)
            End If
            bFirst = False
            ' A block overshooting the end by more than 0.1 is clipped to the end point, or to
            ' seTopO/seBotO when those are given.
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
    Function r2feet(ByVal x As Double, Optional ByVal prec As Integer = -1) As String
        If prec <= 0 Then
            Return (x & unitsym)
        End If
        ' With prec 2 the format is "0.00", so 1.5 becomes "1.50" followed by unitsym. ToString
        ' follows the current culture.
        Dim form As String = "0." & New String("0"c, prec)
        Return (x.ToString(form) & unitsym)
    End Function
End Module
