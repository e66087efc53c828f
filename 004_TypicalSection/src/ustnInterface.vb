' Drives a running MicroStation session through the shared uStnApp object, sending key-ins and
' reading or changing active settings; uStnApp must be assigned before any routine here runs.
' isAppRunning records the process id of the first matching CAD process, and most routines call
' isCADStillRunning first so they do nothing once that process is gone. LocatePoint asks the user
' for a point and brackets the wait with Push and Pop routines, which save and restore message and
' graphic-group lock settings in module fields.
Option Strict Off
Option Explicit On

Imports Bentley.Interop.MicroStationDGN

Module ustnInterface
    Public uStnApp As Application
    ''' <summary>
    ''' Process id found by isAppRunning; 0 means no CAD process is known, and isCADStillRunning
    ''' resets it to 0 once the process has exited.
    ''' </summary>
    Dim CADProcID As Integer
    ''' <summary>
    ''' These settings are saved by the Push routines and put back by the Pop routines, so each Push
    ''' needs its Pop, and nested calls would overwrite the saved values.
    ''' </summary>
    Dim oldGGLockState As Boolean
    Dim oldMsgState As Boolean
    Dim oldErrMsgState As Boolean

    Sub StartGraphicGroup()
        uStnApp.CadInputQueue.SendCommand("lock ggroup on")
    End Sub

    Sub StopGraphicGroup()
        uStnApp.CadInputQueue.SendCommand("lock ggroup off")
    End Sub

    ''' <summary>
    ''' Returns 0 when reading the group number fails.
    ''' </summary>
    Function CurrentGraphicGroup() As Integer
        Try
            CurrentGraphicGroup = uStnApp.UpdateGraphicGroupNumber()
        Catch
            CurrentGraphicGroup = 0
        End Try
    End Function

    Sub AnnotationScaleON()
        uStnApp.CadInputQueue.SendCommand("lock useannotationscale on")
    End Sub

    Sub SetActiveTextStyle(ByVal styleName As String)
        uStnApp.CadInputQueue.SendKeyin("textstyle active """ + styleName + """")
    End Sub

    ''' <summary>
    ''' A failure in any of the three key-ins is reported with one message that points at the
    ''' calculator module.
    ''' </summary>
    Sub DimensionAssociationON()
        Try
            uStnApp.CadInputQueue.SendCommand("lock association on")
            uStnApp.CadInputQueue.SendKeyin("mdl load calculat")
            uStnApp.CadInputQueue.SendKeyin("calculator tcb->assocLockMask=129")
        Catch
            WindowPos.MsgBoxOnTop("Could not set the assoc lock, check for calculat.mdl file", , , MessageBoxIcon.Information)
        End Try
    End Sub

    Sub SetActiveDimension(ByVal dimName As String)
        Try
            uStnApp.CadInputQueue.SendKeyin("dimstyle active """ + dimName + """")
            uStnApp.CadInputQueue.SendKeyin("dimstyle reset")
        Catch
            WindowPos.MsgBoxOnTop("Could not set active style for " + dimName, , , MessageBoxIcon.Information)
        End Try
    End Sub

    Public Sub SendDataPoint(ByVal point As Point3d)
        uStnApp.CadInputQueue.SendDataPoint(point)
    End Sub

    ''' <summary>
    ''' Leaves both ByRef arguments untouched when the CAD process is gone; the scale is taken from
    ''' the X component only.
    ''' </summary>
    Sub GetScales(ByRef actScale As Double, ByRef actAngle As Double)

        If isCADStillRunning() = False Then Exit Sub

        actScale = uStnApp.ActiveSettings.Scale.X
        actAngle = uStnApp.ActiveSettings.Angle

    End Sub

    Sub SetAngle(ByVal actAngle As Double)

        If isCADStillRunning() = False Then Exit Sub

        If uStnApp.ActiveModelReference.IsActive = False Then Exit Sub

        uStnApp.ActiveSettings.Angle = actAngle

    End Sub

    ''' <summary>
    ''' Gives the angle of view 1 from the first row of its rotation; for example, RowX = (0, 1)
    ''' gives Atan2(1, 0) = pi/2, which is returned as -pi/2. Returns 0 when CAD is not running or
    ''' the active model is inactive.
    ''' </summary>
    Function viewAngle() As Double

        If isCADStillRunning() = False Then
            Exit Function
        End If

        If uStnApp.ActiveModelReference.IsActive = True Then
            viewAngle = (-Math.Atan2(uStnApp.ActiveDesignFile.Views(1).Rotation.RowX.Y, uStnApp.ActiveDesignFile.Views(1).Rotation.RowX.X))
        End If

    End Function


    Sub SetLSScale(ByVal actScale As Double)

        If isCADStillRunning() = False Then Exit Sub

        ' ToString uses the current culture, so the number in the key-in follows that culture's
        ' decimal separator.
        uStnApp.CadInputQueue.SendCommand("change linestyle scale " + actScale.ToString())
    End Sub

    Sub SetModelScale(ByVal actScale As Double)

        If isCADStillRunning() = False Then Exit Sub

        uStnApp.CadInputQueue.SendCommand("model set annotationscale " + actScale.ToString())
    End Sub

    ''' <summary>
    ''' Checks three process names in a fixed order and keeps the id of the first process found
    ''' under the first name that matches. It shows an error box only when none of the three is
    ''' found.
    ''' </summary>
    Function isAppRunning(ByVal exName As String) As Boolean
        Dim processCollection() As System.Diagnostics.Process
        Dim exeNames() As Integer
        Dim ustation As String
        Dim pinr As String
        Dim pcvil As String

        exeNames = Nothing

        ustation = "ustation"
        pinr = "PowerInRoads"
        pcvil = "PowerCivil"

        isAppRunning = False

        ' To run this script in MicroStation
        processCollection = System.Diagnostics.Process.GetProcessesByName(ustation)

        If processCollection IsNot Nothing AndAlso processCollection.Length > 0 Then
            CADProcID = processCollection(0).Id
            isAppRunning = True
            Exit Function
        End If

        ' To run this script in PowerCivil
        processCollection = System.Diagnostics.Process.GetProcessesByName(pcvil)

        If processCollection IsNot Nothing AndAlso processCollection.Length > 0 Then
            CADProcID = processCollection(0).Id
            isAppRunning = True
            Exit Function
        End If

        ' To run this script in PowerInRoads
        processCollection = System.Diagnostics.Process.GetProcessesByName(pinr)

        If processCollection IsNot Nothing AndAlso processCollection.Length > 0 Then
            CADProcID = processCollection(0).Id
            isAppRunning = True
            Exit Function
        End If

        isAppRunning = False

        WindowPos.MsgBoxOnTop("MicroStation is not running.", _
        Windows.Forms.MessageBoxButtons.OK, _
        "MicroStation Status", _
        Windows.Forms.MessageBoxIcon.Error)

    End Function
    Function isCADStillRunning() As Boolean
        Dim process As System.Diagnostics.Process

        isCADStillRunning = False

        ' Once the id has been reset below, later calls return False here without repeating the
        ' message, so the user is told only once.
        If CADProcID = 0 Then
            isCADStillRunning = False
            Exit Function
        End If

        ' GetProcessById throws ArgumentException when no process has that id, which is how an
        ' exited CAD process is detected.
        Try
            process = System.Diagnostics.Process.GetProcessById(CADProcID)
        Catch ex As ArgumentException
            process = Nothing
        End Try

        If process IsNot Nothing Then
            isCADStillRunning = True
        Else
            isCADStillRunning = False
            CADProcID = 0
        End If

        If isCADStillRunning = False Then
            WindowPos.MsgBoxOnTop("MicroStation is no longer running." + vbCrLf + _
                "You must exit the menu application, restart MicroStation, and then restart the menu application.", _
                Windows.Forms.MessageBoxButtons.OK, _
                "MicroStation Status", _
                Windows.Forms.MessageBoxIcon.Error)
        End If

    End Function


    ''' <summary>
    ''' Returns 1 with X and Y set for a data point, or 2 for a reset or unassigned-button input. It
    ''' returns 0 without prompting when CAD is not running, and also returns 0 if CAD exits during
    ''' the wait.
    ''' </summary>
    Function LocatePoint(ByRef cmdPrompt As String, ByRef X As Double, ByRef Y As Double) As Integer

        If isCADStillRunning() = False Then
            Exit Function
        End If

        Call PushMessages()
        Call PushLockState()

        uStnApp.ShowCommand(cmdPrompt)

        Dim msg As CadInputMessage
        Dim retVal As Integer = -1

        msg = Nothing

        ' GetInput is retried after each exception until input arrives; if CAD has exited in the
        ' meantime, the function returns 0.
        Do While msg Is Nothing

            Try

                msg = uStnApp.CadInputQueue.GetInput(MsdCadInputType.msdCadInputTypeDataPoint, _
                                                     MsdCadInputType.msdCadInputTypeReset, _
                                                     MsdCadInputType.msdCadInputTypeUnassignedCB)

            Catch

                'Keep waiting for input while CAD is still running
                If isCADStillRunning() = False Then Exit Function

            End Try

        Loop

        If msg.InputType = MsdCadInputType.msdCadInputTypeDataPoint Then
            X = msg.Point.X
            Y = msg.Point.Y
            retVal = 1
        Else
            retVal = 2
        End If

        ' Returns CAD to its default command before the saved settings are restored.
        uStnApp.CommandState.StartDefaultCommand()

        LocatePoint = retVal

        PopMessages()
        PopLockState()

    End Function


    Private Sub PopLockState()
        uStnApp.ActiveSettings.GraphicGroupLockEnabled = oldGGLockState
    End Sub

    Private Sub PopMessages()
        uStnApp.CommandState.MessagesEnabled = oldMsgState
        uStnApp.CommandState.ErrorMessagesEnabled = oldErrMsgState

        uStnApp.ShowCommand(" ")
        uStnApp.ShowError(" ")
    End Sub

    ''' <summary>
    ''' Forces the graphic-group lock on while a point is picked, and keeps the earlier setting for
    ''' PopLockState.
    ''' </summary>
    Private Sub PushLockState()
        oldGGLockState = uStnApp.ActiveSettings.GraphicGroupLockEnabled
        uStnApp.ActiveSettings.GraphicGroupLockEnabled = True
    End Sub

    ''' <summary>
    ''' Saves and then turns off messages and error messages for the duration of LocatePoint;
    ''' PopMessages restores them and blanks the prompt and error fields.
    ''' </summary>
    Private Sub PushMessages()
        uStnApp.CadInputQueue.SendCommand("NULL")

        oldMsgState = uStnApp.CommandState.MessagesEnabled
        uStnApp.CommandState.MessagesEnabled = False

        oldErrMsgState = uStnApp.CommandState.ErrorMessagesEnabled
        uStnApp.CommandState.ErrorMessagesEnabled = False

    End Sub

End Module
