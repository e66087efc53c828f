' Draws the geometry and notes of a typical section into the active MicroStation model through the
' application object held by ustnInterface. Each drawing routine first calls CreateLevel so the
' element goes on a named level. It then builds the element from x/y arrays with Z fixed at 0 and
' redraws it. The element is added to the active model, tagged with the shared gGraphicGroup, only
' while writelock has set writeOn to True. The dimension routines combine lines, small filled
' triangles for arrowheads and createText calls, and GetLocation reads the data point that anchors
' the section.
Imports System.Windows.Forms
Imports Bentley.Interop.MicroStationDGN

Module DrawSection
    Private Const APPROACH = 0
    Private Const DEPART = 1
    Private Declare Sub mdlElement_getSymbology Lib "stdmdlbltin.dll" ( _
    ByRef color As Long, _
    ByRef weight As Long, _
    ByRef style As Long, _
    ByVal el As Long)

    Private Declare Sub mdlElement_setSymbology Lib "stdmdlbltin.dll" ( _
    ByVal el As Long, _
    ByRef color As Long, _
    ByRef weight As Long, _
    ByRef style As Long)

    Private Declare Function ElmdscrAccessor_getMSElement Lib "stdmdlaccessor.dll" ( _
    ByVal ElementDescr As Long) As Long

    Private txtHeight As Double
    ''' <summary>
    ''' Shared switch checked by every drawing routine here: when False, elements are built and
    ''' redrawn but never added to the active model or given the graphic group.
    ''' </summary>
    Private writeOn As Boolean
    ''' <summary>
    ''' Write-only setter for writeOn, so callers can switch storing of drawn elements on or off
    ''' between calls.
    ''' </summary>
    Public WriteOnly Property writelock As Boolean
        Set(ByVal Value As Boolean)
            writeOn = Value
        End Set
    End Property

    Public Function GetLocation(ByRef x As Double, ByRef y As Double) As Boolean
        ustnInterface.uStnApp.ShowCommand("Typical Section")
        ustnInterface.uStnApp.ShowError("Locate the Profile Grade point for the section")

        Dim msg As CadInputMessage = Nothing

        ' GetInput errors are swallowed and the prompt is retried while MicroStation runs, so this
        ' loop only ends once a data point or a reset arrives, or MicroStation is gone.
        While msg Is Nothing
            Try
                msg = ustnInterface.uStnApp.CadInputQueue.GetInput(MsdCadInputType.msdCadInputTypeDataPoint, _
                    MsdCadInputType.msdCadInputTypeReset)
            Catch
                If ustnInterface.isCADStillRunning() = False Then Return False
            End Try
        End While

        ' A reset is the only other input type requested, so any non-data-point answer is treated
        ' as a cancel and zeroes the outputs.
        If msg.InputType = MsdCadInputType.msdCadInputTypeDataPoint Then
            x = msg.Point.X
            y = msg.Point.Y
            Return True
        Else
            x = 0.0#
            y = 0.0#
            Return False
        End If

    End Function
    ''' <summary>
    ''' Takes p1 and p2 as (x, y) arrays and returns the element's ID64, or the element's ID even
    ''' when writeOn is False and it was never added.
    ''' </summary>
    Function createLine(ByVal p1 As Double(), ByVal p2 As Double(), Optional ByVal bDashed As Boolean = False, Optional ByVal level As String = "DRAFT_Text-1") As Long
        Dim lnePt As Point3d
        Dim lneEle As Element
        Dim jnkPt As Point3d
        Dim ylwDash As LineStyle
        Dim ID As Long

        ID = -1
        lnePt.X = p1(0)
        lnePt.Y = p1(1)
        lnePt.Z = 0.0#
        jnkPt.X = p2(0)
        jnkPt.Y = p2(1)
        jnkPt.Z = 0.0#
        ' CreateLevel makes the level active, so it must run before the element is created for the
        ' line to land on it.
        CreateLevel(level, "g")

        lneEle = ustnInterface.uStnApp.CreateLineElement2(Nothing, lnePt, jnkPt)
        If bDashed = True Then
            ' Picks the line style at index 3 of the active design file's LineStyles collection.
            ylwDash = ustnInterface.uStnApp.ActiveDesignFile.LineStyles(3)
            lneEle.LineStyle = ylwDash
        End If

        If writeOn = True Then
            lneEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(lneEle)
        End If

        lneEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)
        ID = lneEle.ID64
        Return ID

    End Function
    Sub createCircle(ByVal center As Double(), ByVal radius As Double, Optional ByVal level As String = "DRAFT_Text-1")
        Dim circPt As Point3d
        Dim circEle As Element

        CreateLevel(level, "g")
        circPt.X = center(0)
        circPt.Y = center(1)
        circPt.Z = 0.0#
        ' Equal primary and secondary radii with a sweep from 0 to 6.28318530717958 (one full
        ' turn) and the identity matrix give a full circle in the XY plane.
        circEle = ustnInterface.uStnApp.CreateArcElement2(Nothing, circPt, radius, radius, ustnInterface.uStnApp.Matrix3dIdentity, 0.0#, 6.28318530717958)
        If writeOn = True Then
            circEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(circEle)
        End If
        circEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)
    End Sub
    ''' <summary>
    ''' pts is a flat array x0, y0, x1, y1, … and must hold at least 2 * nPts values; point ii reads
    ''' pts(2*ii) and pts(2*ii+1), so for nPts = 3, pts(4) and pts(5) form the third vertex.
    ''' </summary>
    Function createLineString(ByVal pts As Double(), ByVal nPts As Integer) As Long
        Dim ii As Integer
        Dim lnePts(nPts - 1) As Point3d
        Dim lneEle As Element
        Dim ID As Long

        ID = -1
        For ii = 0 To nPts - 1
            lnePts(ii).X = pts(2 * ii)
            lnePts(ii).Y = pts(2 * ii + 1)
            lnePts(ii).Z = 0.0#
        Next ii

        lneEle = ustnInterface.uStnApp.CreateLineElement1(Nothing, lnePts)
        If writeOn = True Then
            lneEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(lneEle)
        End If
        lneEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)
        ID = lneEle.ID64
        Return ID
    End Function
    ''' <summary>
    ''' Uses the same flat x/y layout as createLineString and returns the shape's ID64, or -1 when
    ''' nPts is 0; with showPt each vertex is also marked through pp.
    ''' </summary>
    Function createShape(ByVal pts As Double(), ByVal nPts As Integer, Optional ByVal hatchPattern As String = "", Optional ByVal hatchAngle As Double = 0.0#, Optional ByVal bFill As Boolean = False, Optional ByVal showPt As Boolean = False) As Long
        Dim shpPts(nPts - 1) As Point3d
        Dim fillM As MsdFillMode
        Dim ii As Integer
        Dim shpEle As Element
        Dim chatch As CrossHatchPattern
        Dim ahatch As AreaPattern
        Dim closed As ClosedElement
        Dim pt(1) As Double
        Dim iDum As Long
        Dim ID As Long

        ID = -1
        If nPts = 0 Then
            Return ID
        End If

        For ii = 0 To (nPts - 1)
            shpPts(ii).X = pts(2 * ii)
            shpPts(ii).Y = pts(2 * ii + 1)
            shpPts(ii).Z = 0.0#
            pt(0) = pts(2 * ii)
            pt(1) = pts(2 * ii + 1)
            If showPt = True Then
                pp(pt)
            End If
        Next ii
        ' Shapes are unfilled unless bFill is True.
        fillM = MsdFillMode.msdFillModeNotFilled
        If bFill = True Then fillM = MsdFillMode.msdFillModeFilled
        shpEle = ustnInterface.uStnApp.CreateShapeElement1(Nothing, shpPts, fillM)
        If writeOn = True Then
            shpEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(shpEle)
        End If

        ' An empty hatchPattern skips patterning and just redraws the plain shape.
        If hatchPattern <> "" Then
            ' The shared levelMessage and levelName globals hold the pattern name only while the
            ' pattern is applied; levelName is reset to empty right after.
            levelMessage = False
            levelName = hatchPattern

            closed = CType(shpEle, ClosedElement)
            ' The exact name "CrossHatch" makes a cross hatch with 0.6 spacing and both angles
            ' from hatchAngle; any other name is passed to CreateAreaPattern as a named area
            ' pattern.
            If hatchPattern = "CrossHatch" Then
                chatch = ustnInterface.uStnApp.CreateCrossHatchPattern(0.6, 0.6, DEGRAD(hatchAngle), DEGRAD(hatchAngle))
                closed.SetPattern(chatch, ustnInterface.uStnApp.Matrix3dIdentity)
            Else
                ahatch = ustnInterface.uStnApp.CreateAreaPattern(0.001, 0.001, DEGRAD(hatchAngle), hatchPattern, 10.0#)
                closed.SetPattern(ahatch, ustnInterface.uStnApp.Matrix3dIdentity)
            End If
            ' Rewrite is only valid for an element already stored in the model, so it is gated by
            ' the same writeOn test as AddElement above.
            If writeOn = True Then
                CType(closed, Element).Rewrite()
            End If
            CType(closed, Element).Redraw(MsdDrawingMode.msdDrawingModeNormal)
            levelName = ""
        Else
            shpEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)
        End If
        ID = shpEle.ID64
        Return ID
    End Function
    ''' <summary>
    ''' Marks a point by drawing a centered "o" text at it; createShape uses this to show each
    ''' vertex.
    ''' </summary>
    Sub pp(ByVal pt As Double())
        Dim i As Integer
        Dim angle As Double
        Dim txt As String

        angle = 0.0#
        txt = "o"
        createText(pt(0), pt(1), angle, txt, True)

    End Sub
    ''' <summary>
    ''' Justification: bCenter wins; otherwise just = 1 gives left-center and any other value,
    ''' including 0, gives right-center. Height and width both come from the shared textHeight, and
    ''' a failed CreateTextElement1 silently draws nothing.
    ''' </summary>
    Sub createText(ByRef x As Double, ByRef y As Double, ByRef angle As Double, ByRef txt As String, Optional ByVal bCenter As Boolean = False, Optional ByVal just As Integer = 1, Optional ByVal level As String = "DRAFT_Text-3")
        Dim myEle As Element
        Dim myText As TextElement
        Dim tPt As Point3d

        tPt.X = x
        tPt.Y = y
        tPt.Z = 0.0#
        CreateLevel(level, "y")
        Try
            myEle = ustnInterface.uStnApp.CreateTextElement1(Nothing, txt, tPt, ustnInterface.uStnApp.Matrix3dIdentity)
        Catch
            myEle = Nothing
        End Try
        If myEle Is Nothing Then
            Exit Sub
        End If

        myText = myEle.AsTextElement
        If bCenter = True Then
            myText.TextStyle.Justification = MsdTextJustification.msdTextJustificationCenterCenter
        ElseIf just = 1 Then
            myText.TextStyle.Justification = MsdTextJustification.msdTextJustificationLeftCenter
        Else
            myText.TextStyle.Justification = MsdTextJustification.msdTextJustificationRightCenter
        End If
        ' Rotation is about the insertion point, so the text keeps its anchor while turning by the
        ' given angle.
        myText.RotateAboutZ(tPt, DEGRAD(angle))
        myText.TextStyle.Height = textHeight
        myText.TextStyle.Width = textHeight
        If writeOn = True Then
            myText.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(myText)
        End If
        myText.Redraw(MsdDrawingMode.msdDrawingModeNormal)

    End Sub
    ''' <summary>
    ''' Atan2 returns the direction from p1 to p2 in the range -π to π, then passes it through
    ''' RADDEG; p1 = (0,0), p2 = (0,1) gives Atan2 = π/2.
    ''' </summary>
    Function getAngle(ByVal p1 As Double(), ByVal p2 As Double()) As Double
        Dim dx As Double
        Dim dy As Double
        Dim angle As Double

        dx = p2(0) - p1(0)
        dy = p2(1) - p1(1)
        angle = Math.Atan2(dy, dx)
        Return RADDEG(angle)

    End Function
    ''' <summary>
    ''' Draws a horizontal dimension between two points with filled arrowheads and a text label.
    ''' When the points are less than smallDist (3) apart in X, the label cannot fit between them:
    ''' the arrows move outside, pointing inward, and the text goes beside the run.
    ''' </summary>
    Sub PlaceHorizontalDimension(ByVal dimLeft As Double(), ByVal dimRight As Double(), ByVal dimTxt As Double(), ByVal dimStr As String, ByVal txtDist As Double, Optional ByVal level As String = "DRAFT_Text-1")
        Const smallDist As Double = 3.0#
        Dim horiz As Point3d
        Dim vert As Point3d
        Dim dimlne As Element
        Dim jnkPt As Point3d
        Dim arrw(3) As Point3d
        Dim dimEle As Element
        Dim sDir As Integer
        Dim bTxtOut As Boolean
        Dim bLineText As Boolean
        Dim temp As Integer

        CreateLevel(level, "g")
        If Math.Abs(dimLeft(0) - dimRight(0)) < smallDist Then
            bLineText = True
        End If
        ' horiz always gets the point with the smaller X; sDir records whether the caller passed
        ' them left-to-right (1) or reversed (-1), which later picks the side the text goes on.
        If dimLeft(0) < dimRight(0) Then
            horiz.X = dimLeft(0)
            horiz.Y = dimLeft(1)
            horiz.Z = 0.0#
            vert.X = dimRight(0)
            vert.Y = dimRight(1)
            vert.Z = 0.0#
            sDir = 1
        Else
            horiz.X = dimRight(0)
            horiz.Y = dimRight(1)
            horiz.Z = 0.0#
            vert.X = dimLeft(0)
            vert.Y = dimLeft(1)
            vert.Z = 0.0#
            sDir = -1
        End If

        If bLineText = False Then
            dimlne = ustnInterface.uStnApp.CreateLineElement2(Nothing, horiz, vert)
            If writeOn = True Then
                dimlne.GraphicGroup = gGraphicGroup
                ustnInterface.uStnApp.ActiveModelReference.AddElement(dimlne)
            End If
            dimlne.Redraw(MsdDrawingMode.msdDrawingModeNormal)
        Else
            ' Narrow case: a 2-unit tail is drawn outside one end, and a tail of txtDist (or
            ' Len(dimStr) + 0.5 when txtDist is not positive) outside the other end, where the
            ' text sits. A 3-character label with txtDist 0 gets a 3.5-unit tail.
            If sDir = 1 Then

                jnkPt.X = horiz.X - 2
                jnkPt.Y = horiz.Y
                dimlne = ustnInterface.uStnApp.CreateLineElement2(Nothing, jnkPt, horiz)
                If writeOn = True Then
                    dimlne.GraphicGroup = gGraphicGroup
                    ustnInterface.uStnApp.ActiveModelReference.AddElement(dimlne)
                End If
                dimlne.Redraw(MsdDrawingMode.msdDrawingModeNormal)

                jnkPt.X = vert.X + CType(IIf(txtDist > 0.0#, txtDist, Len(dimStr) + 0.5), Double)
                jnkPt.Y = vert.Y
                dimlne = ustnInterface.uStnApp.CreateLineElement2(Nothing, vert, jnkPt)
                If writeOn = True Then
                    dimlne.GraphicGroup = gGraphicGroup
                    ustnInterface.uStnApp.ActiveModelReference.AddElement(dimlne)
                End If
                dimlne.Redraw(MsdDrawingMode.msdDrawingModeNormal)
            Else

                jnkPt.X = horiz.X - CType(IIf(txtDist > 0.0#, txtDist, Len(dimStr) + 0.5), Double)
                jnkPt.Y = horiz.Y
                dimlne = ustnInterface.uStnApp.CreateLineElement2(Nothing, jnkPt, horiz)
                If writeOn = True Then
                    dimlne.GraphicGroup = gGraphicGroup
                    ustnInterface.uStnApp.ActiveModelReference.AddElement(dimlne)
                End If
                dimlne.Redraw(MsdDrawingMode.msdDrawingModeNormal)

                jnkPt.X = vert.X + 2
                jnkPt.Y = vert.Y
                dimlne = ustnInterface.uStnApp.CreateLineElement2(Nothing, vert, jnkPt)
                If writeOn = True Then
                    dimlne.GraphicGroup = gGraphicGroup
                    ustnInterface.uStnApp.ActiveModelReference.AddElement(dimlne)
                End If
                dimlne.Redraw(MsdDrawingMode.msdDrawingModeNormal)
            End If
        End If
        ' Arrowhead is a triangle 0.8 long and 0.2666 wide with its tip at arrw(0), closed by
        ' repeating the tip: tip (0,0) gives (0.8,-0.1333), (0.8,0.1333), (0,0). In the normal
        ' case the tip is at horiz with the body inside; in the narrow case the tip is at vert
        ' with the body outside.
        If bLineText = False Then
            arrw(0).X = horiz.X
            arrw(0).Y = horiz.Y
        Else
            arrw(0).X = vert.X
            arrw(0).Y = vert.Y

        End If
        arrw(1).X = arrw(0).X + 0.8
        arrw(1).Y = arrw(0).Y - 0.1333
        arrw(2).X = arrw(1).X
        arrw(2).Y = arrw(0).Y + 0.1333
        arrw(3).X = arrw(0).X
        arrw(3).Y = arrw(0).Y
        dimEle = ustnInterface.uStnApp.CreateShapeElement1(Nothing, arrw, MsdFillMode.msdFillModeFilled)
        If writeOn = True Then
            dimEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(dimEle)
        End If
        dimEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        If bLineText = False Then
            arrw(0).X = vert.X
            arrw(0).Y = vert.Y
        Else
            arrw(0).X = horiz.X
            arrw(0).Y = horiz.Y
        End If
        ' Mirror arrow with its body on the -X side of its tip, so the two arrows face opposite
        ' ways.
        arrw(1).X = arrw(0).X - 0.8
        arrw(1).Y = arrw(0).Y - 0.1333
        arrw(2).X = arrw(1).X
        arrw(2).Y = arrw(0).Y + 0.1333
        arrw(3).X = arrw(0).X
        arrw(3).Y = arrw(0).Y
        dimEle = ustnInterface.uStnApp.CreateShapeElement1(Nothing, arrw, MsdFillMode.msdFillModeFilled)
        If writeOn = True Then
            dimEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(dimEle)
        End If
        dimEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        ' Normal case centers the text at dimTxt's X; narrow case puts it 1 unit right of vert,
        ' left-justified (temp = 1), or 0.75 left of horiz, right-justified (temp = -1), following
        ' sDir. The text Y is always dimTxt(1) + 1.
        If bLineText = False Then
            jnkPt.X = dimTxt(0)
            bTxtOut = True
        Else
            If sDir = 1 Then
                jnkPt.X = vert.X + 1
                bTxtOut = False
                temp = 1
            Else
                jnkPt.X = horiz.X - 0.75
                bTxtOut = False
                temp = -1
            End If
        End If
        jnkPt.Y = dimTxt(1) + 1.0#
        createText(jnkPt.X, jnkPt.Y, 0.0#, dimStr, bTxtOut, temp, level)

    End Sub
    ''' <summary>
    ''' Places a dimension by sending the BRINODEX DIMENSION key-in with the two element IDs and
    ''' vertex indexes, then takes the last valid element from the model's cache as the result.
    ''' </summary>
    Sub PlaceDimensionObject(ByVal vert1 As Integer, ByVal vert2 As Integer, ByVal height As Double, ByVal dimStr As String, ByVal elemID1 As Long, Optional ByVal elemID2 As Long = -1, Optional ByVal showVerts As Integer = 3)
        Dim stori As String
        Dim dimEle As Element

        ' elemID1 must be at least 1; elemID2 may stay at its default of -1 but 0 is rejected.
        If elemID1 < 1 Then Return
        If elemID2 = 0 Then Return

        ' This is the argument list for the BRINODEX DIMENSION key-in. The dimension text follows
        ' "* ".
        stori = elemID1.ToString + "," + elemID2.ToString + "," + vert1.ToString + "," + vert2.ToString + "," + showVerts.ToString + ",* " + dimStr + "," + height.ToString
        ' The active dimension setting and level must be in place before SendCommand, since the
        ' key-in creates the element with the active settings.
        ustnInterface.SetActiveDimension("BRINODEX 2")
        CreateLevel("DRAFT_Text-1", "g")
        ustnInterface.uStnApp.CadInputQueue.SendCommand("BRINODEX DIMENSION " + stori, False)
        ' The new element is found as the last valid element in the cache rather than returned by
        ' SendCommand, so it is only put into the graphic group when writeOn is True.
        dimEle = ustnInterface.uStnApp.ActiveModelReference.GraphicalElementCache.GetLastValidElement
        If writeOn = True Then
            dimEle.GraphicGroup = gGraphicGroup
            dimEle.Rewrite()
        End If

    End Sub
    ''' <summary>
    ''' Draws a line from dimbot to dimtop with an arrowhead at each end and left-justified text at
    ''' dimTxt. The arrows point outward only when dimbot lies below dimtop.
    ''' </summary>
    Sub PlaceVerticalDimension(ByVal dimtop As Double(), ByVal dimbot As Double(), ByVal dimTxt As Double(), ByVal dimstr As String, Optional ByVal level As String = "DRAFT_Text-1")
        Dim vert As Point3d
        Dim bot As Point3d
        Dim dimele As Element
        Dim arrw(3) As Point3d
        Dim pele As Element

        CreateLevel(level, "g")
        bot.X = dimbot(0)
        bot.Y = dimbot(1)
        bot.Z = 0.0#
        vert.X = dimtop(0)
        vert.Y = dimtop(1)
        vert.Z = 0.0#
        dimele = ustnInterface.uStnApp.CreateLineElement2(Nothing, bot, vert)
        If writeOn = True Then
            dimele.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(dimele)
        End If
        dimele.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        ' Bottom arrow: tip at dimbot, base 0.8 above it and 0.2666 wide; tip (0,0) gives base
        ' corners (-0.1333,0.8) and (0.1333,0.8).
        arrw(0).X = dimbot(0)
        arrw(0).Y = dimbot(1)
        arrw(1).X = arrw(0).X - 0.1333
        arrw(1).Y = arrw(0).Y + 0.8
        arrw(2).X = arrw(0).X + 0.1333
        arrw(2).Y = arrw(1).Y
        arrw(3).X = arrw(0).X
        arrw(3).Y = arrw(0).Y
        pele = ustnInterface.uStnApp.CreateShapeElement1(Nothing, arrw, MsdFillMode.msdFillModeFilled)
        If writeOn = True Then
            pele.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(pele)
        End If
        pele.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        ' Top arrow mirrors the bottom one, with its base 0.8 below the tip at dimtop.
        arrw(0).X = dimtop(0)
        arrw(0).Y = dimtop(1)
        arrw(1).X = arrw(0).X - 0.1333
        arrw(1).Y = arrw(0).Y - 0.8
        arrw(2).X = arrw(0).X + 0.1333
        arrw(2).Y = arrw(1).Y
        arrw(3).X = arrw(0).X
        arrw(3).Y = arrw(0).Y
        pele = ustnInterface.uStnApp.CreateShapeElement1(Nothing, arrw, MsdFillMode.msdFillModeFilled)
        If writeOn = True Then
            pele.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(pele)
        End If
        pele.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        createText(dimTxt(0), dimTxt(1), 0.0#, dimstr)
    End Sub
    ''' <summary>
    ''' Draws a leader line from p1 to p2 with a filled arrowhead at p1, an optional 0.3-radius
    ''' circle at p1, and text beside p2.
    ''' </summary>
    Sub PlaceLeaderDimension(ByVal p1 As Double(), ByVal p2 As Double(), ByVal dimStr As String, Optional ByVal bPlaceCircle As Boolean = False, Optional ByVal level As String = "DRAFT_Text-1", Optional ByVal justification As Integer = 0)
        Dim arrw(3) As Point3d
        Dim dimEle As Element
        Dim lnePt As Point3d
        Dim jnkPt As Point3d
        Dim angle As Double
        Dim jstfy As Integer

        CreateLevel(level, "g")
        lnePt.X = p1(0)
        lnePt.Y = p1(1)
        lnePt.Z = 0.0#
        jnkPt.X = p2(0)
        jnkPt.Y = p2(1)
        jnkPt.Z = 0.0#
        dimEle = ustnInterface.uStnApp.CreateLineElement2(Nothing, lnePt, jnkPt)
        If writeOn = True Then
            dimEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(dimEle)
        End If
        dimEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        ' A justification of 0 is replaced by the leader's direction: p2 at or right of p1 gives 1
        ' (text 0.5 right of p2, left-justified), otherwise -1 (text 0.5 left of p2,
        ' right-justified).
        jstfy = justification
        If jstfy = 0 Then
            If p1(0) <= p2(0) Then
                jstfy = 1
            Else
                jstfy = -1

            End If
        End If

        ' The arrowhead follows the leader's angle: arrw(1) lies 0.811 from the tip along angle +
        ' DEGRAD(9.46), and arrw(2) steps 0.2666 from arrw(1) along angle - DEGRAD(90), forming a
        ' triangle with its tip at p1.
        angle = Math.Atan2(p2(1) - p1(1), p2(0) - p1(0))
        Dim alpha As Double = angle + DEGRAD(9.46)
        Dim theta As Double = angle - DEGRAD(90)
        arrw(0).X = p1(0)
        arrw(0).Y = p1(1)
        arrw(1).X = arrw(0).X + 0.811 * Math.Cos(alpha)
        arrw(1).Y = arrw(0).Y + 0.811 * Math.Sin(alpha)
        arrw(2).X = arrw(1).X + 0.2666 * Math.Cos(theta)
        arrw(2).Y = arrw(1).Y + 0.2666 * Math.Sin(theta)
        arrw(3).X = arrw(0).X
        arrw(3).Y = arrw(0).Y
        ' The circle is created with createCircle's default level, which makes that level active
        ' before the arrowhead shape is created.
        If bPlaceCircle = True Then createCircle(p1, 0.3)

        dimEle = ustnInterface.uStnApp.CreateShapeElement1(Nothing, arrw, MsdFillMode.msdFillModeFilled)
        If writeOn = True Then
            dimEle.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(dimEle)
        End If
        dimEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        createText(jnkPt.X + 0.5 * jstfy, jnkPt.Y, 0.0#, dimStr, False, jstfy)

    End Sub

    ''' <summary>
    ''' Inserts the named cell at (xLoc, yLoc) on DRAFT_MISC_3. If the first attempt fails, it
    ''' attaches Roadway_Design.cel and tries once more; if both fail, it draws nothing.
    ''' </summary>
    Sub PlaceCell(ByVal xLoc As Double, ByVal yLoc As Double, ByVal cellName As String)
        Dim ell As Element
        Dim cellEle As CellElement = Nothing
        Dim origin As Point3d

        CreateLevel("DRAFT_MISC_3", "y")
        origin = New Point3d
        origin.X = xLoc
        origin.Y = yLoc
        origin.Z = 0.0#
        ' levelName holds the cell name only during creation and is cleared before the null check,
        ' so it is reset on both the success and failure paths.
        levelMessage = False
        levelName = cellName
        Try
            cellEle = ustnInterface.uStnApp.CreateCellElement3(cellName, origin, True)
        Catch
            cellEle = Nothing
        End Try
        If cellEle Is Nothing Then
            Try
                ustnInterface.uStnApp.AttachCellLibrary("Roadway_Design.cel", MsdConversionMode.msdConversionModeDefault)
                cellEle = ustnInterface.uStnApp.CreateCellElement3(cellName, origin, True)
            Catch
                cellEle = Nothing
            End Try
        End If
        levelName = ""

        If cellEle Is Nothing Then
            Exit Sub
        End If
        ell = cellEle
        If writeOn = True Then
            ell.GraphicGroup = gGraphicGroup
            ustnInterface.uStnApp.ActiveModelReference.AddElement(ell)
        End If
        cellEle.Redraw(MsdDrawingMode.msdDrawingModeNormal)

    End Sub

    ''' <summary>
    ''' Makes levelName the active level and sets the active color to -1. A missing level is
    ''' reported, created, and colored by code: g → 2, r → 3, y → 4, p → 5, b → 7; any other code
    ''' keeps the new level's default color.
    ''' </summary>
    Sub CreateLevel(ByVal levelName As String, ByVal clr As String)
        Dim aDgn As DesignFile
        Dim aLvl As Level
        Dim numSet As Integer
        Dim levNames() As String
        Dim levelString As String

        aDgn = ustnInterface.uStnApp.ActiveDesignFile
        levelMessage = True
        ' The parameter shadows the shared levelName, so the shared value has to be qualified
        ' through GlobalVars here; it holds the name only for the duration of this call.
        GlobalVars.levelName = levelName
        Try
            ' A failed lookup throws rather than returning Nothing, so the exception is turned
            ' into Nothing to take the create path.
            aLvl = aDgn.Levels(levelName)
        Catch
            aLvl = Nothing
        End Try
        If aLvl Is Nothing Then
            levelString = "Level: " + levelName + " is not defined in the active Roadway Level Library, or the level library is not loaded."
            WindowPos.MsgBoxOnTop(levelString, MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
            ' The new level is fetched again by name so its color can be set on the stored level
            ' object.
            aDgn.AddNewLevel(levelName)
            aLvl = aDgn.Levels(levelName)
            If clr = "g" Then
                aLvl.ElementColor = 2
            ElseIf clr = "r" Then
                aLvl.ElementColor = 3
            ElseIf clr = "y" Then
                aLvl.ElementColor = 4
            ElseIf clr = "p" Then
                aLvl.ElementColor = 5
            ElseIf clr = "b" Then
                aLvl.ElementColor = 7
            End If
        End If
        ustnInterface.uStnApp.ActiveSettings.Level = aLvl
        ustnInterface.uStnApp.ActiveSettings.Color = -1
        GlobalVars.levelName = ""
    End Sub
End Module
