' Wraps the MicroStation COM object uStnApp for the menu. isBentleyProductRunning finds a running
' MicroStation-based process and stores its ID; most other routines first call isCADStillRunning,
' which checks that process again, shows an error box when it has gone, and makes the caller
' return without doing anything. The routines read and set active scale and angle, send key-ins,
' draw a cell to an image file and ask the user for a point. LocatePoint saves the message and
' graphic group lock settings in module fields before prompting and restores them afterward.
Imports Bentley.Interop.MicroStationDGN
Module ustnInterface

    ''' <summary>
    ''' Each field is a VB.NET Long, so 64 bits wide.
    ''' </summary>
    Public Structure RECT
        Public Left As Long
        Public Top As Long
        Public Right As Long
        Public Bottom As Long
    End Structure

    Public Const PI = 3.14159265358979
    Public Const twoPI = 2 * PI  'A full circle in radians


    ''' <summary>
    ''' Zero means no process is known; set by isBentleyProductRunning and cleared by
    ''' isCADStillRunning when the process has gone.
    ''' </summary>
    Dim CADProcID As Integer    'MicroStations process ID
    Public uStnApp As Bentley.Interop.MicroStationDGN.Application


    ''' <summary>
    ''' One saved slot per setting: a second push before the matching pop overwrites the first saved
    ''' value.
    ''' </summary>
    Dim oldGGLockState As Boolean
    Dim oldMsgState As Boolean
    Dim oldErrMsgState As Boolean

    Public gChangeTrack As ChangeTrackEvents

    ''' <summary>
    ''' If MicroStation is not running, the ByRef arguments keep their incoming values. Only the X
    ''' part of the active scale is reported.
    ''' </summary>
    Public Sub GetScales(ByRef actScale As Double, ByRef actAngle As Double)
        If Not isCADStillRunning() Then Exit Sub
        'Scale & angle

        actScale = uStnApp.ActiveSettings.Scale.X
        actAngle = uStnApp.ActiveSettings.Angle

    End Sub
    ''' <summary>
    ''' Writes the same factor to X, Y and Z; does nothing unless the active model is active.
    ''' </summary>
    Public Sub SetScale(ByVal actScale As Double)
        If Not isCADStillRunning() Then Exit Sub
        If Not uStnApp.ActiveModelReference.IsActive Then Exit Sub
        Dim scaleFactors As Bentley.Interop.MicroStationDGN.Point3d
        scaleFactors.X = actScale
        scaleFactors.Y = actScale
        scaleFactors.Z = actScale
        uStnApp.ActiveSettings.Scale = scaleFactors
    End Sub
    Public Sub SetAngle(ByVal actAngle As Double)
        If Not isCADStillRunning() Then Exit Sub
        If Not uStnApp.ActiveModelReference.IsActive Then Exit Sub
        uStnApp.ActiveSettings.Angle = actAngle
    End Sub
    ''' <summary>
    ''' Returns 0 when MicroStation is gone or the model is not active. Otherwise it takes the angle
    ''' of the first row of view 1's rotation matrix and negates it: RowX = (0, 1) gives Atan2(1, 0)
    ''' = π/2, so the result is -π/2.
    ''' </summary>
    Function viewAngle() As Double
        'This function uses the rotation of view 1 rather than the 
        'active settings, so the cell is aligned to the view.
        If Not isCADStillRunning() Then Exit Function
        If Not uStnApp.ActiveModelReference.IsActive Then Exit Function
        viewAngle = -System.Math.Atan2(uStnApp.ActiveDesignFile.Views(1).Rotation.RowX.Y, uStnApp.ActiveDesignFile.Views(1).Rotation.RowX.X)
    End Function
    Public Sub SetLSScale(ByVal actScale As Double)
        If Not isCADStillRunning() Then Exit Sub
        ' Sends a key-in with the number appended as text, e.g. 0.5 gives "change linestyle scale
        ' 0.5".
        uStnApp.CadInputQueue.SendCommand("change linestyle scale " & actScale.ToString, False)
    End Sub
    Public Sub SetModelScale(ByVal actScale As Double)
        If Not isCADStillRunning() Then Exit Sub
        uStnApp.CadInputQueue.SendCommand("model set annotationscale " & actScale.ToString, False)
    End Sub
    ''' <summary>
    ''' Builds the named cell at the origin with unit scale and no rotation, then writes it to
    ''' fileName as a 132 by 132 image. A cell that cannot be created ends the routine quietly, as
    ''' does a failed drawing; other errors are shown in a message box.
    ''' </summary>
    Public Sub CreateImageFile(ByRef picBox As System.Windows.Forms.PictureBox, ByVal cellName As String, ByVal fileName As String, ByVal tryNum As Integer)
        Try
            If Not isCADStillRunning() Then Exit Sub

            Dim drawPnt As New Bentley.Interop.MicroStationDGN.Point3d
            Dim scaleFactors As Bentley.Interop.MicroStationDGN.Point3d
            scaleFactors.X = 1
            scaleFactors.Y = 1
            scaleFactors.Z = 1

            Dim nullCell As Bentley.Interop.MicroStationDGN.CellElement
            'Create the same cell that is used for the button image.
            Try
                nullCell = uStnApp.CreateCellElement2(cellName, drawPnt, scaleFactors, True, uStnApp.Matrix3dFromAxisAndRotationAngle(MsdRotationAxis.msdRotationAxisZ, 0))
            Catch ex As Exception
                Exit Sub
            End Try

            Try
                nullCell.DrawToFile(fileName, 132, 132, True)
            Catch
                'Problem creating image from button cell.
            End Try
        Catch ex As Exception
            MsgBoxOnTop(ex.ToString)
        End Try

    End Sub
    ''' <summary>
    ''' Process names are tried in a fixed order (ustation, BentleyRdl, PowerCivil, PowerInRoads)
    ''' and the first name with a running process wins, using the first process returned for it.
    ''' isRedline is only ever set to True here, so the caller must start it as False.
    ''' </summary>
    Public Function isBentleyProductRunning(ByRef isRedline As Boolean) As Boolean
        'Looks for a running MicroStation based product and remembers its process ID.
        Dim CADProcs() As Process
        Dim foundProc As Boolean
        Dim ustnName As String = "ustation"
        Dim redlineName As String = "BentleyRdl"
        Dim inRoadsName As String = "PowerInRoads"
        Dim civilName As String = "PowerCivil"

        foundProc = False

        CADProcs = Process.GetProcessesByName(ustnName)
        ' GetProcessesByName returns an empty array when nothing matches, so the length test is
        ' what decides.
        If Not CADProcs Is Nothing AndAlso CADProcs.Length > 0 Then
            CADProcID = CADProcs(0).Id
            foundProc = True
        Else
            CADProcs = Process.GetProcessesByName(redlineName)
            If Not CADProcs Is Nothing AndAlso CADProcs.Length > 0 Then
                CADProcID = CADProcs(0).Id
                foundProc = True
                isRedline = True
            Else
                CADProcs = Process.GetProcessesByName(civilName)
                If Not CADProcs Is Nothing AndAlso CADProcs.Length > 0 Then
                    CADProcID = CADProcs(0).Id
                    foundProc = True
                Else
                    CADProcs = Process.GetProcessesByName(inRoadsName)
                    If Not CADProcs Is Nothing AndAlso CADProcs.Length > 0 Then
                        CADProcID = CADProcs(0).Id
                        foundProc = True
                    End If
                End If
            End If
        End If

        ' The error box appears here once; the caller only gets False.
        If Not foundProc Then
            MsgBoxOnTop("MicroStation is not running.", , "MicroStation Status", MessageBoxIcon.Error)
        End If

        isBentleyProductRunning = foundProc
    End Function
    Public Sub loadCommunicationMDL()
    End Sub
    Public Sub unloadCommunicationMDL()
    End Sub
    Public Function isCADStillRunning(Optional ByVal showMsg As Boolean = True) As Boolean

        ' Without a known ID no lookup is made and the result is False.
        If CADProcID = 0 Then
            isCADStillRunning = False
        Else
            Dim CADProc As Process
            Try
                ' GetProcessById throws ArgumentException when no process has that ID; the ID is
                ' then cleared so later calls fail at once.
                CADProc = Process.GetProcessById(CADProcID)
            Catch ex As ArgumentException
                CADProc = Nothing
            End Try
            If Not CADProc Is Nothing Then
                isCADStillRunning = True
            Else
                isCADStillRunning = False
                CADProcID = 0
            End If
        End If

        ' The box appears on every failing call unless showMsg is False.
        If Not isCADStillRunning And showMsg Then
            MsgBoxOnTop("MicroStation is no longer running." & vbCrLf & _
                         "You must exit the menu application, restart MicroStation, and then restart the menu application.", , "MicroStation Status", MessageBoxIcon.Error)
        End If
    End Function

    ''' <summary>
    ''' Returns 1 with X and Y set when the user enters a data point, 2 when the input is of any
    ''' other type, and 0 when MicroStation is not running.
    ''' </summary>
    Public Function LocatePoint(ByRef cmdPrompt As String, ByRef X As Double, ByRef Y As Double) As Integer
        If Not isCADStillRunning() Then Exit Function
        ' Messages are saved and turned off before the prompt is shown, and the graphic group lock
        ' is forced on while the point is requested.
        Call PushMessages()
        Call PushLockState()

        'display command prompt
        uStnApp.ShowCommand(cmdPrompt)

        'Wait for the user to enter a point or cancel the command.
        Dim cadInput As Bentley.Interop.MicroStationDGN.CadInputMessage = Nothing
        Dim retVal As Integer = -1
        ' Blocks until MicroStation delivers input. Errors from GetInput are swallowed and the
        ' wait continues while MicroStation runs.
        While cadInput Is Nothing
            ' The loop polls until GetInput returns an input; an exception ends the routine only
            ' if MicroStation has stopped.
            Try
                cadInput = uStnApp.CadInputQueue.GetInput(MsdCadInputType.msdCadInputTypeDataPoint, _
                                                  MsdCadInputType.msdCadInputTypeReset, _
                                                  MsdCadInputType.msdCadInputTypeUnassignedCB, _
                                                  MsdCadInputType.msdCadInputTypeAny)

            Catch
                If Not isCADStillRunning() Then Exit Function
            End Try

        End While


        If cadInput.InputType = MsdCadInputType.msdCadInputTypeDataPoint Then
            'A location was selected
            X = cadInput.Point.X
            Y = cadInput.Point.Y
            retVal = 1
        Else
            'The command was cancelled
            retVal = 2
        End If

        'Restart the built in default command (Select Element).
        uStnApp.CommandState.StartDefaultCommand()

        'Return location to module
        LocatePoint = retVal
        ' Saved settings are restored after the default command restarts, messages first, then the
        ' lock.
        Call PopMessages()
        Call PopLockState()

    End Function

    ''' <summary>
    ''' Restores the value saved by PushLockState; called without a prior push, it writes the
    ''' field's default False.
    ''' </summary>
    Private Sub PopLockState()
        'Returns the GG locking state to the user's initial value
        uStnApp.ActiveSettings.GraphicGroupLockEnabled = oldGGLockState
    End Sub
    Private Sub PopMessages()
        'Returns the message state to the users exact state
        uStnApp.CommandState.MessagesEnabled = oldMsgState
        uStnApp.CommandState.ErrorMessagesEnabled = oldErrMsgState
        ' Writing a single space clears the command and error prompts left behind by the point
        ' request.
        uStnApp.ShowCommand(" ")
        uStnApp.ShowError(" ")
    End Sub
    Private Sub PushLockState()
        'Sets the GG locking state to true for model maniqulation
        oldGGLockState = uStnApp.ActiveSettings.GraphicGroupLockEnabled
        uStnApp.ActiveSettings.GraphicGroupLockEnabled = True
    End Sub

    Private Sub PushMessages()
        'Sets the message state to false for BRINODEX Menu maniqulation
        'Then clears the prompts to shield the user from MDL initiated
        'command prompts.

        uStnApp.CadInputQueue.SendCommand("NULL", False)

        ' Each old value is read before it is turned off; reversing the order would save False,
        ' and PopMessages would then leave messages off.
        oldMsgState = uStnApp.CommandState.MessagesEnabled
        uStnApp.CommandState.MessagesEnabled = False
        oldErrMsgState = uStnApp.CommandState.ErrorMessagesEnabled
        uStnApp.CommandState.ErrorMessagesEnabled = False
    End Sub


End Module
