' Listens to design-file change events and decorates elements as they are added. Other code sets
' the three public feature fields before placement. ElementChanged then acts on each completed add
' of a graphical, non-tag element: it either rotates a cell by the view angle or attaches Type,
' Name and preference tags. Reset clears the fields, so later additions are left alone until the
' fields are set again. The undo, redo and mark callbacks do nothing.
Imports Bentley.Interop.MicroStationDGN

Public Class ChangeTrackEvents
    Implements IChangeTrackEvents

    Public featureName As String
    Public featureType As String
    Public featureStyle As String

    Public Sub BeginUndoRedo(ByVal AfterUndoRedo As Element, ByVal BeforeUndoRedo As Element, ByVal Action As MsdChangeTrackAction, ByVal IsUndo As Boolean) Implements Bentley.Interop.MicroStationDGN.IChangeTrackEvents.BeginUndoRedo

    End Sub

    Public Sub ElementChanged(ByVal AfterChange As Element, ByVal BeforeChange As Element, ByVal Action As MsdChangeTrackAction, ByRef CantBeUndone As Boolean) Implements Bentley.Interop.MicroStationDGN.IChangeTrackEvents.ElementChanged

        Dim oCell As CellElement
        Dim vAng, vScale As Double
        Dim bTagElm As TagElement
        Dim bTagSet As TagSet
        Dim bTagSets As TagSets
        Dim bOffset As Point3d
        Dim bTagDef As TagDefinition
        Dim bTagDefs As TagDefinitions

        If Action = MsdChangeTrackAction.msdChangeTrackActionAddComplete Then
            ' Tag elements are ignored, so tags such as those attached below never receive tags
            ' themselves.
            If AfterChange.IsTagElement Then Exit Sub
            If Not AfterChange.IsGraphical Then Exit Sub
            ' This feature name selects rotation instead of tagging. Only cell elements are
            ' rotated, about their own origin.
            If featureName = "ROTATE CELL NORTH" Then
                If Not AfterChange.IsCellElement Then Exit Sub
                oCell = AfterChange.AsCellElement
                vAng = ustnInterface.viewAngle
                oCell.RotateAboutZ(oCell.Origin, vAng)
                oCell.Rewrite()
                oCell.Redraw()
            ElseIf featureName <> "" Or featureType <> "" Or featureStyle <> "" Then
                ustnInterface.GetScales(vScale, vAng)
                bTagSets = ustnInterface.uStnApp.ActiveDesignFile.TagSets
                ' The inciv_ftr tag set and its Type, Name and preference definitions must already
                ' exist in the active design file.
                bTagSet = bTagSets.Item("inciv_ftr")
                bTagDefs = bTagSet.TagDefinitions
                bTagDef = bTagDefs.Item("Type")
                bTagElm = AfterChange.AddTag(bTagDef)
                bOffset = bTagElm.Offset
                ' Tags are stacked upward by multiples of the active scale. With scale 2.5, Type
                ' moves 10, Name 5 and preference 2.5 in Y.
                bTagElm.Move(ustnInterface.uStnApp.Point3dFromXY(0, 4 * vScale))
                bTagElm.Value = featureType
                bTagElm.Redraw()
                bTagElm.Rewrite()
                bTagDef = bTagDefs.Item("Name")
                bTagElm = AfterChange.AddTag(bTagDef)
                bOffset = bTagElm.Offset
                bTagElm.Move(ustnInterface.uStnApp.Point3dFromXY(0, 2 * vScale))
                bTagElm.Value = featureName
                bTagElm.Redraw()
                bTagElm.Rewrite()
                bTagDef = bTagDefs.Item("preference")
                bTagElm = AfterChange.AddTag(bTagDef)
                bOffset = bTagElm.Offset
                bTagElm.Move(ustnInterface.uStnApp.Point3dFromXY(0, vScale))
                bTagElm.Value = featureStyle
                bTagElm.Redraw()
                bTagElm.Rewrite()

            End If
        End If

    End Sub

    Public Sub FinishUndoRedo(ByVal IsUndo As Boolean) Implements Bentley.Interop.MicroStationDGN.IChangeTrackEvents.FinishUndoRedo

    End Sub

    Public Sub Mark() Implements Bentley.Interop.MicroStationDGN.IChangeTrackEvents.Mark

    End Sub

    Sub Reset() Implements Bentley.Interop.MicroStationDGN.IChangeTrackEvents.Reset

        featureName = ""
        featureType = ""
        featureStyle = ""

    End Sub


End Class
