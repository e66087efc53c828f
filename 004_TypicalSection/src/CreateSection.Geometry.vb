Option Strict Off
Option Explicit On

Imports Bentley.Interop.MicroStationDGN

Partial Module CreateSection

    ''' <summary>
    ''' Appends one point to gPts. Returns True only when the point was stored. The point (-1,-1) is
    ''' never stored, even when forced.
    ''' </summary>
    Private Function addPoint(ByVal pt() As Double, Optional ByVal bForce As Boolean = False) As Boolean
        ''''''
        ' this function appends a point to the list of points that
        ' will make up the construction lines
        ' if forced, the point gets added. If not forced, then the point
        ' gets added only if it is different than the last point

        addPoint = False

        ' (-1,-1) means no point, so it is rejected ahead of the bForce check.
        If pt(0) = -1 And pt(1) = -1 Then
            Exit Function
        End If

        ' Duplicates are caught only against the last stored point, by exact Double equality. An
        ' earlier repeat is still appended.
        If gNumPts > 0 And Not bForce Then
            If gPts(2 * (gNumPts - 1)) = pt(0) And gPts(2 * (gNumPts - 1) + 1) = pt(1) Then
                Exit Function
            End If
        End If

        gPts(2 * gNumPts) = pt(0)
        gPts(2 * gNumPts + 1) = pt(1)
        gNumPts = gNumPts + 1
        addPoint = True
    End Function
    ''' <summary>
    ''' Mode 5 gives a mixed fraction; other modes give prec decimals, or the default CStr text when
    ''' prec &lt;= 0. The whole part keeps the sign, so 2.75 gives "2 3/4", -2.25 gives "-2 1/4" and
    ''' -0.25 gives "-1/4".
    ''' </summary>
    Private Function formatValue(ByVal val As Double, ByVal mode As Integer, ByVal prec As Integer) As String
        Dim fs As String
        Dim retStr As String
        If mode = 5 Then
            Dim float, frac As Double
            Dim numer, denom As Integer
            float = Math.Truncate(val)
            frac = Math.Abs(val - float)
            ' A whole number returns just the integer, with no "/".
            If frac = 0 Then
                'return nicely to them
                formatValue = float.ToString
                Exit Function
            End If
            numer = 1
            denom = 1
            ' The search stops when numer/denom is within 1e-5 of frac. For 0.75 it
            ' passes 2/2, 2/3, 3/3 and ends at 3/4.
            While System.Math.Abs((numer / denom) - frac) > 0.00001
                If (numer / denom) < frac Then
                    numer = numer + 1
                Else
                    denom = denom + 1
                    ' On overshoot the denominator grows and the numerator restarts at the nearest
                    ' whole count. CInt rounds halves to even.
                    numer = CInt(frac * denom)
                End If
            End While
            If float <> 0 Then
                retStr = float & " " & numer & "/" & denom
            ElseIf val < 0 Then
                retStr = "-" & numer & "/" & denom
            Else
                retStr = numer & "/" & denom
            End If
        Else

            If prec <= 0 Then
                retStr = CStr(val)
            Else
                ' For example, prec 3 builds "0.000", so 1.5 becomes "1.500".
                fs = "0." & New String("0"c, prec)
                retStr = val.ToString(fs)
            End If
        End If
        formatValue = retStr
    End Function
    ''' <summary>
    ''' Intersects the infinite lines through (x1,y1,x2,y2) pairs, not the segments. ptint is
    ''' written only when True is returned.
    ''' </summary>
    Private Function LineLineIntersect(ByVal aline1() As Double, ByVal aline2() As Double, ByRef ptint() As Double) As Boolean
        Dim m1 As Double
        Dim m2 As Double
        Dim dX1 As Double
        Dim dX2 As Double

        LineLineIntersect = False
        'first check to see if element 1 is good
        If aline1(0) = aline1(2) And aline1(1) = aline1(3) Then
            'badddddddd
            Exit Function
        End If

        If aline2(0) = aline2(2) And aline2(1) = aline2(3) Then
            'bad....
            Exit Function
        End If
        dX1 = aline1(2) - aline1(0)
        dX2 = aline2(2) - aline2(0)

        ' A vertical line gets slope 99999999, so two vertical lines pass the parallel test below
        ' and return False.
        m1 = 99999999
        If dX1 <> 0 Then m1 = (aline1(3) - aline1(1)) / dX1
        m2 = 99999999
        If dX2 <> 0 Then m2 = (aline2(3) - aline2(1)) / dX2
        ' Slopes within 0.001 count as parallel, and ptint is left untouched.
        If System.Math.Abs(m1 - m2) < 0.001 Then
            'they are parralel
            Exit Function
        End If
        ' An exactly vertical line takes the x of its start point, and y comes from the other
        ' line's slope.
        If System.Math.Abs(dX1) < 0.00001 Then
            'aline1 is vertical
            ptint(0) = aline1(0)
            ptint(1) = m2 * (ptint(0) - aline2(0)) + aline2(1)
        ElseIf System.Math.Abs(dX2) < 0.00001 Then
            'aline2 is vertical
            ptint(0) = aline2(0)
            ptint(1) = m1 * (ptint(0) - aline1(0)) + aline1(1)
        Else
            ' A horizontal line supplies y directly. Since slopes differ by at least 0.001, m2
            ' here is far enough from zero to divide by.
            If Math.Abs(m1) <= 0.0000001 Then
                'adjust m1 to be 0
                ptint(0) = (aline2(0) * m2 + aline1(1) - aline2(1)) / m2
                ptint(1) = aline1(1)
            ElseIf System.Math.Abs(m2) <= 0.0000001 Then
                'adjust m2 to be 0
                ptint(0) = (aline1(0) * m1 + aline2(1) - aline1(1)) / m1
                ptint(1) = aline2(1)
            Else
                'general case
                ptint(0) = (aline1(0) * m1 - aline2(0) * m2 + aline2(1) - aline1(1)) / (m1 - m2)
                ptint(1) = m1 * (ptint(0) - aline1(0)) + aline1(1)
            End If

        End If
        LineLineIntersect = True
    End Function

    ''' <summary>
    ''' True when pt lies within 1e-5 of the line and inside the segment's box widened by 1e-5. A
    ''' zero-length segment gets -2 from SideOfLine, so it is never matched.
    ''' </summary>
    Private Function PointOnLine(ByVal aline() As Double, ByVal pt() As Double) As Boolean
        Dim xbig, xsmall As Double
        Dim ptside As Integer

        PointOnLine = False

        ptside = SideOfLine(pt(0), pt(1), aline(0), aline(1), aline(2), aline(3))
        If ptside = ISIDE_ON Then
            If aline(0) < aline(2) Then
                ' The tolerance lets endpoints and axis-parallel segments pass despite rounding.
                xsmall = aline(0) - 0.00001
                xbig = aline(2) + 0.00001
            Else
                xsmall = aline(2) - 0.00001
                xbig = aline(0) + 0.00001
            End If
            If pt(0) < xsmall Or pt(0) > xbig Then
                Exit Function
            End If

            If aline(1) < aline(3) Then
                xsmall = aline(1) - 0.00001
                xbig = aline(3) + 0.00001
            Else
                xsmall = aline(3) - 0.00001
                xbig = aline(1) + 0.00001
            End If
            If pt(1) < xsmall Or pt(1) > xbig Then
                Exit Function
            End If

            PointOnLine = True
        End If
    End Function
    Private Function SideOfLine(ByRef XPt As Double, ByRef YPt As Double, _
                                ByRef XBeg As Double, ByRef YBeg As Double, _
                                ByRef XEnd As Double, ByRef YEnd As Double, _
                                Optional ByRef perpDist As Double = 0) As Integer
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''  To compute which side of a segment on which the point lies, it is necessary to
        ''	find the perpendicular distance of PT from P12.  If the distance is 0, then
        ''	the point lies on the segment; if the distance has a positive value, then
        ''	the point is on the RIGHT(FT) side of the segment; if the distance has a
        ''	negative value, then the point is on the LEFT(BK) side of the segment.
        ''			 BEG (-,+)
        ''				\
        ''				 \       RIGHT
        ''	-------------------------------
        ''				 \       LEFT
        ''				  \
        ''				 END (-,-)
        ''
        ''	See the following function for further details.
        ''
        ''=========================================================================================
        ''		Compute the direction of the offset vector (SideOfLine)
        ''  where	SideOfLine	= -2 - Points are the same or segment is a point
        ''				= -1 - Point is on LEFT side of segment
        ''				=	0 - Point is on segment, within tolerance
        ''				=	1 - Point is on RIGHT side
        ''
        ''  Note this function varies from ASI_SideOfLine by returning -1 & 1 instead of
        ''	0 & 1.
        ''
        ''  Note also that the code has been optimized so that a triple should be
        ''	computed only if the point is within the given tolerance. This avoids
        ''	computing the perpDist and perpDist for points well away from the segments.
        Dim dX1, dY1, dX2, dY2 As Double
        Dim dET, dTP, perpD As Double
        ''     
        dX1 = XBeg - XEnd 'directional vector for segment (the line)
        dY1 = YBeg - YEnd
        dX2 = XBeg - XPt 'vector from end of segment to this point
        dY2 = YBeg - YPt

        ''  First determine this is not a point and that the point is not
        ''	on the line. If the beginning of the segment PT == the end
        ''	of the segment PT, then return ERROR since as a segment
        ''	no direction information can be produced from that data.

        If dX1 = 0 And dY1 = 0 Then
            ' Exits before the cross product is divided by a zero length.
            SideOfLine = -2
            Exit Function
        End If
        ''      
        dET = dX1 * dY2 - dY1 * dX2
        ''	The result has the same units as the length of the original
        ''	P12 segment.  To get the original perpDist d, divide by
        ''	the length d = |P1-P2| = Math.Sqrt(dX1^2 + dY1^2) ...
        ''	The perpDist computation done here is actually the INSIDE AREA
        ''	of the TRIANGLE formed by vertices P1, P2, PT.
        dTP = dET / (dX1 * dX1 + dY1 * dY1) ^ 0.5
        ''	The perpDist is = 2 * TRIANGLE_AREA / SidesLength.
        ''	The length is a positive value so we trick determine the true
        ''	perpendicular perpDist by looking only at the SIGN of ET
        ''	while using the absolute value of TP as our final result.
        ''	Also, quick examination of a figure shows that when PT is
        ''	on the LEFT side of the P12 segment, the value is negative so
        ''	SIGN(ET) == SIGN(TP).  When PT is on the RIGHT side of the
        ''	segment SIGN(e) != SIGN(tP). Note also that the sign returned
        ''	herein is the opposite from that by line sideOF(?) since we
        ''	are viewing SIGN1() from the perspective of the line; here
        ''	sign1() views either the LEFT or RIGHT of the line.
        ''      
        perpD = System.Math.Abs(dTP)

        ' The distance is the cross product over the segment length. For example, segment
        ' (0,0)-(0,10) with pt (1,5) gives dET=-10, dTP=-1, distance 1, right side.
        If (perpD <= 1.0E-05) Then
            SideOfLine = ISIDE_ON
        ElseIf dTP > 0 Then
            ' A positive dTP is the left side of the Beg-to-End direction.
            SideOfLine = ISIDE_LEFT
        Else
            SideOfLine = ISIDE_RIGHT
        End If

        ' Reached only on the non -2 paths; the -2 exit leaves perpDist as passed.
        perpDist = perpD
    End Function
End Module
