' Sorts the traffic sign cells of the attached MicroStation cell library into sign-group arrays,
' reads and overrides the text of a chosen sign, and places sign or structure cells into the
' active model. FilterCells assigns each cell to a group by the first letter of its name, after an
' optional underscore-separated prefix. FillMostUsedArray fills topSign from a database table
' instead. GetText must run on a SIGNS entry before PlaceSignCell, because placement writes
' userText into the cell's text elements by position, in the same order GetText read them.
' signIndex finds an entry by its stored name.
Imports System.Windows.Forms
Imports Bentley.Interop.MicroStationDGN

Module TrafficSigning

#Region "Custom Data Type Definitions..."

    ''' <summary>
    ''' name keeps the full library cell name, including any prefix. userText and origText are
    ''' parallel, with one slot per text element read from the cell. isCSUP is set when the part
    ''' before the underscore starts with "c" or "C".
    ''' </summary>
    Public Structure SIGNS
        Public name As String
        Public userText() As String
        Public origText() As String
        Public isCSUP As Boolean
    End Structure

#End Region ' "Custom Data Type Definitions..."
#Region "Enumerations..."

    ''' <summary>
    ''' Numbers the sign groups starting at 1 rather than 0, so no member has the value 0.
    ''' </summary>
    Enum arrayTypes
        regulatory = 1
        warning = 2
        mType = 3
        dType = 4
        other = 5
        all = 6
        top = 7
    End Enum

#End Region ' "Enumerations..."
#Region "Routines..."

    ''' <summary>
    ''' Returns False if CAD is not running or the library cannot be attached, and True after every
    ''' cell has been enumerated. The caller must size structSign to hold every structure cell,
    ''' because it is written by index without ReDim. The other arrays are refilled from index 0 and
    ''' grow by one slot for each cell.
    ''' </summary>
    Public Function FilterCells(ByRef structSign() As String) As Boolean

        Dim indxst As Integer = 0

        If Not isCADStillRunning(True) Then Return False

        Try
            uStnApp.AttachCellLibrary("TRAF_Signs.cel", MsdConversionMode.msdConversionModeNormal)
        Catch
            MsgBoxOnTop("Cannot find traffic signs cell library, check directories specied by MS_CELL configuration variable.", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
            Return False
        End Try

        'attach the components to the arrays
        If Not uStnApp.IsCellLibraryAttached Then Return False

        Dim cEnumerator As CellInformationEnumerator = uStnApp.GetCellInformationEnumerator(True, False)

        Dim cName As String
        Dim cLib As String
        Dim indxr As Integer = 0
        Dim indxs As Integer = 0
        Dim indxd As Integer = 0
        Dim indxm As Integer = 0
        Dim indxo As Integer = 0
        Dim front As Boolean

        While cEnumerator.MoveNext
            Dim cell As CellInformation = cEnumerator.Current
            ' Shared cells are skipped, so only cells from the attached library are binned.
            If cell.IsShared = False Then
                cName = cell.Name

                ' strip out the customer identifier if needed
                Dim sName() As String = cName.Split("_"c)
                ' Only a name with exactly one underscore is split. For example, "C_R1-1" gives
                ' cName "R1-1", group "r" and front True, while "R1-1" gives group "r" and front
                ' False. A name with two or more underscores keeps its full text and takes its
                ' first letter as the group.
                If UBound(sName) = 1 Then
                    cName = sName(1)
                    cLib = cName.Substring(0, 1).ToLower
                    front = sName(0).Substring(0, 1).ToLower = "c"
                Else
                    cLib = cName.Substring(0, 1).ToLower
                    front = False
                End If

                ' are the first 9 characters "structure"
                If cName.Length >= 9 Then
                    ' This test runs after the letter is chosen, so a name such as "StructureA"
                    ' goes to the structure case instead of the Else case it would reach through
                    ' its "s".
                    If cName.Substring(0, 9).ToLower = "structure" Then cLib = "structure"
                End If

                ' bin the cells appropriately
                Select Case cLib
                    Case "r"    ' regulatory
                        ReDim Preserve regSign(indxr)
                        ' The unstripped cell.Name is stored, so later calls to CreateCellElement
                        ' use the name exactly as it appears in the library.
                        regSign(indxr).name = cell.Name
                        regSign(indxr).isCSUP = front
                        indxr = indxr + 1
                    Case "w"    ' warning
                        ReDim Preserve warnSign(indxs)
                        warnSign(indxs).name = cell.Name
                        warnSign(indxs).isCSUP = front
                        indxs = indxs + 1
                    Case "d"    ' distance type
                        ' A "d" cell whose stripped name is "default" in any case is dropped
                        ' entirely; it is not sent to otherSign.
                        If cName.ToLower <> "default" Then
                            ReDim Preserve dSign(indxd)
                            dSign(indxd).name = cell.Name
                            dSign(indxd).isCSUP = front
                            indxd = indxd + 1
                        End If
                    Case "m"    ' movement
                        ReDim Preserve mSign(indxm)
                        mSign(indxm).name = cell.Name
                        mSign(indxm).isCSUP = front
                        indxm = indxm + 1
                    Case "structure" ' structure signs
                        ' Structure entries are plain names, so no CSU&P flag is kept for them.
                        structSign(indxst) = cell.Name
                        indxst = indxst + 1
                    Case Else   ' everything else (traffic signals, driveways, one-way streets, DOT designs, etc.)
                        ReDim Preserve otherSign(indxo)
                        otherSign(indxo).name = cell.Name
                        otherSign(indxo).isCSUP = front
                        indxo = indxo + 1
                End Select
            End If
        End While

        Return True

    End Function

    ''' <summary>
    ''' Reads every row of the "Traffic Signing" table through menuConn. A row with ParentID 0 sets
    ''' btnName to its Category, so the last such row wins. A row with ParentID 1 and a non-blank
    ''' Cell is appended to topSign. Rows with any other ParentID are ignored.
    ''' </summary>
    Public Sub FillMostUsedArray(ByRef btnName As String)

        Dim tbName As String = "Traffic Signing"
        Dim indx As Integer = 0

        ' Open the MDB file and query the traffic signing table.
        Dim selStr As String = "SELECT * from [" & tbName & "]"
        Dim da As New OleDb.OleDbDataAdapter(selStr, menuConn)
        Dim ds As New DataSet
        da.Fill(ds, tbName)

        Dim dr As DataRow
        Dim reqCategory As Integer = -1 ' requested structure category

        For Each dr In ds.Tables(tbName).Rows

            ' is this a top level node in the mdb (tabs) or a structure (buttons) or differently desired text
            reqCategory = CInt(dr.Item("ParentID").ToString.Trim) ' 0 is top-most and 1 is strucutres.
            Select Case reqCategory
                Case 0
                    reqCategory = CInt(dr.Item("ID").ToString.Trim)
                    btnName = dr.Item("Category").ToString.Trim
                Case 1
                    Dim cellName As String = ""
                    cellName = dr.Item("Cell").ToString.Trim
                    If cellName <> "" Then
                        ' figure out whether we have a CSU&P sign or not
                        Dim cN() As String = cellName.Split("_"c)
                        Dim fState As Boolean = False
                        ' Uses the same prefix rule as FilterCells, so "C_W3-1" is flagged and
                        ' "W3-1" is not.
                        If UBound(cN) = 1 Then fState = cN(0).Substring(0, 1).ToLower = "c"
                        ReDim Preserve topSign(indx)
                        topSign(indx).name = cellName
                        topSign(indx).isCSUP = fState
                        indx = indx + 1
                    End If
            End Select

        Next

        ds.Dispose()
        da.Dispose()

    End Sub

    ''' <summary>
    ''' Reads up to 11 strings, indexes 0 to 10, from the cell's text elements and from the text
    ''' inside text nodes, in enumeration order. It then overlays any saved values from gConfig and
    ''' trims both arrays to the count read. A non-Nothing origText means the entry was already
    ''' loaded, so each sign is read only once. After an exception both arrays are Nothing, so a
    ''' later call tries again.
    ''' </summary>
    Public Sub GetText(ByRef cellSign As SIGNS)
        Dim tempStrs(10) As String

        If Not cellSign.origText Is Nothing Then Exit Sub
        If Not isCADStillRunning(True) Then Exit Sub

        'Get the original cell text and store it
        ReDim cellSign.userText(10)
        ReDim cellSign.origText(10)
        Dim k As Integer = 0

        Try
            ' The element is built in memory only to read its text; it is never added to the model
            ' here.
            Dim cellElem As CellElement = uStnApp.CreateCellElement3(cellSign.name, Nothing, True)
            Dim eE As ElementEnumerator = cellElem.GetSubElements

            While eE.MoveNext
                Dim oElem As Element = eE.Current

                If oElem.IsTextElement Then
                    cellSign.origText(k) = CType(oElem, TextElement).Text
                    k = k + 1
                ElseIf oElem.IsTextNodeElement = True Then
                    Dim tNE As ElementEnumerator = CType(oElem, TextNodeElement).GetSubElements

                    While tNE.MoveNext
                        oElem = tNE.Current
                        If oElem.IsTextElement Then
                            cellSign.origText(k) = CType(oElem, TextElement).Text
                            k = k + 1
                            ' Stops the inner node loop once all 11 slots are filled, so a long
                            ' text node cannot index past origText.
                            If k > cellSign.origText.Length - 1 Then Exit While
                        End If
                    End While
                End If
                ' Applies the same cap after a plain text element. For example, once k reaches 11,
                ' 11 > 10 ends the loop.
                If k > cellSign.origText.Length - 1 Then Exit While
            End While

            'have the text from the cell, need to override it with user text
            If gConfig.loadTrafficSignData(cellSign.name, tempStrs) Then
                ' tempStrs is indexed up to k - 1, and k is at most 11, which matches the 11 slots
                ' of tempStrs. A blank saved string keeps the cell's original text.
                For x As Integer = 0 To k - 1
                    If tempStrs(x) <> "" Then
                        cellSign.userText(x) = tempStrs(x)
                    Else
                        cellSign.userText(x) = cellSign.origText(x)
                    End If
                Next
            Else
                For x As Integer = 0 To k - 1
                    cellSign.userText(x) = cellSign.origText(x)
                Next
            End If

            ' For example, with k = 3 both arrays keep indexes 0 to 2. With k = 0, ReDim to -1
            ' leaves them as zero-length arrays.
            ReDim Preserve cellSign.userText(k - 1)
            ReDim Preserve cellSign.origText(k - 1)

        Catch
            cellSign.userText = Nothing
            cellSign.origText = Nothing
        End Try

    End Sub

    ''' <summary>
    ''' The function returns False only when CAD is not running, the cell cannot be created or the
    ''' level is missing. Any later exception is swallowed and the result is still True. Text
    ''' elements are filled from cellSign.userText by position. If userText has fewer entries than
    ''' the cell has text elements, the rewriting stops at the first missing one, but the cell stays
    ''' in the model.
    ''' </summary>
    Public Function PlaceSignCell(ByVal cellName As String, ByVal cellSign As SIGNS, _
                                ByVal x As Double, ByVal y As Double, _
                                 ByVal angle As Double, ByVal scale As Double, ByVal level As String) As Boolean

        Dim k As Integer = 0

        Dim origin As Point3d
        origin.X = x
        origin.Y = y
        ' Z is fixed at 0, so the cell is placed in the XY plane.
        origin.Z = 0#

        Dim scl As Point3d
        scl.X = scale
        scl.Y = scale
        scl.Z = scale

        Try
            'make sure MicroStation is running
            If Not isCADStillRunning(True) Then Exit Function

            'Actually add the cell
            Dim cellElem As CellElement

            Try
                ' Rotation is only about the Z axis, and the scale is uniform in all three axes.
                cellElem = uStnApp.CreateCellElement2(cellName, origin, scl, True, uStnApp.Matrix3dFromAxisAndRotationAngle(MsdRotationAxis.msdRotationAxisZ, angle))
            Catch
                MsgBoxOnTop("Cell " & cellName & " is not available; please attach the missing cell library from" & vbCrLf & vbCrLf & gRootPath & "\Standards-Global\MicroStation\Cell", MessageBoxButtons.OK, "Traffic Menu Error", MessageBoxIcon.Hand, Nothing)
                Exit Function
            End Try

            Dim lvl As Level
            Try
                lvl = uStnApp.ActiveDesignFile.Levels.Item(level)
            Catch
                MsgBoxOnTop("Level " & level & " is not available; please attach the missing level library from" & vbCrLf & vbCrLf & gRootPath & "\Standards-Global\MicroStation\DGNlib", MessageBoxButtons.OK, "Traffic Menu Error", MessageBoxIcon.Hand, Nothing)
                Exit Function
            End Try

            ' A failure here is ignored because every sub-element gets the level explicitly in the
            ' loop below.
            Try
                cellElem.SetLevelRelative(lvl)
            Catch ex As Exception
                ' do nothing
            End Try
            ' The cell is added before its sub-elements are edited, and each edit is then saved
            ' with Rewrite.
            uStnApp.ActiveModelReference.AddElement(cellElem)
            Dim eE As ElementEnumerator = cellElem.GetSubElements
            Dim oElem As Element

            While eE.MoveNext
                oElem = eE.Current
                If oElem.IsTextElement Then
                    ' The old text is erased before it is replaced, so the view does not keep
                    ' showing the original string.
                    oElem.Redraw(MsdDrawingMode.msdDrawingModeErase)
                    CType(oElem, TextElement).Text = cellSign.userText(k)
                    k = k + 1
                    oElem.let_Level(lvl)
                    oElem.Rewrite()
                    oElem.Redraw(MsdDrawingMode.msdDrawingModeNormal)
                ElseIf oElem.IsTextNodeElement = True Then
                    Dim tNE As ElementEnumerator = CType(oElem, TextNodeElement).GetSubElements
                    While tNE.MoveNext
                        oElem = tNE.Current
                        If oElem.IsTextElement Then
                            oElem.Redraw(MsdDrawingMode.msdDrawingModeErase)
                            CType(oElem, TextElement).Text = cellSign.userText(k)
                            k = k + 1
                            lvl = uStnApp.ActiveDesignFile.Levels.Item(level)
                            oElem.let_Level(lvl)
                            oElem.Rewrite()
                            oElem.Redraw(MsdDrawingMode.msdDrawingModeNormal)
                        End If
                    End While
                Else
                    ' Elements that are not text are also moved to the requested level and
                    ' redrawn.
                    lvl = uStnApp.ActiveDesignFile.Levels.Item(level)
                    oElem.let_Level(lvl)
                    oElem.Rewrite()
                    oElem.Redraw(MsdDrawingMode.msdDrawingModeNormal)
                End If
            End While

        Catch thisEx As Exception
            ' do nothing
        End Try

        PlaceSignCell = True

    End Function

    ''' <summary>
    ''' Uses the same creation and level checks as PlaceSignCell but changes no text. Its parameter
    ''' order differs: scale comes before angle here, while PlaceSignCell takes angle before scale.
    ''' </summary>
    Public Function placeStructureCell(ByVal cellName As String, _
                                ByVal x As Double, ByVal y As Double, ByVal scale As Double, _
                                    ByVal angle As Double, ByVal level As String) As Boolean

        Dim origin As Point3d
        origin.X = x
        origin.Y = y
        origin.Z = 0#
        Dim scl As Point3d
        scl.X = scale
        scl.Y = scale
        scl.Z = scale

        Try
            'make sure MicroStation is running
            If Not isCADStillRunning(True) Then Exit Function

            'Actually add the cell
            Dim cellElem As CellElement
            Try
                cellElem = uStnApp.CreateCellElement2(cellName, origin, scl, True, uStnApp.Matrix3dFromAxisAndRotationAngle(MsdRotationAxis.msdRotationAxisZ, angle))
            Catch
                MsgBoxOnTop("Cell " & cellName & " is not available; please attach the missing cell library from" & vbCrLf & vbCrLf & gRootPath & "\Standards-Global\MicroStation\Cell", MessageBoxButtons.OK, "Traffic Menu Error", MessageBoxIcon.Hand, Nothing)
                Exit Function
            End Try

            Dim lvl As Level
            Try
                lvl = uStnApp.ActiveDesignFile.Levels.Item(level)
            Catch
                MsgBoxOnTop("Level " & level & " is not available; please attach the missing level library from" & vbCrLf & vbCrLf & gRootPath & "\Standards-Global\MicroStation\DGNlib", MessageBoxButtons.OK, "Traffic Menu Error", MessageBoxIcon.Hand, Nothing)
                Exit Function
            End Try

            ' Unlike PlaceSignCell, a failure here is not caught locally. It falls to the outer
            ' Catch, which skips AddElement, yet the function still returns True.
            cellElem.SetLevelRelative(lvl)
            uStnApp.ActiveModelReference.AddElement(cellElem)
            cellElem.Redraw(MsdDrawingMode.msdDrawingModeNormal)

        Catch thisEx As Exception
            ' do nothing
        End Try

        placeStructureCell = True

    End Function

    ''' <summary>
    ''' Performs a linear search and returns the index of the first entry whose name equals the
    ''' given name exactly, or -1 if none matches. Passing an array that is Nothing makes UBound
    ''' throw.
    ''' </summary>
    Public Function signIndex(ByVal signAry() As SIGNS, ByVal name As String) As Integer
        Dim indx As Integer = UBound(signAry)
        For i As Integer = 0 To indx
            If signAry(i).name = name Then Return i
        Next
        Return -1
    End Function

#End Region ' "Routines..."

End Module
