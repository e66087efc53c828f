' Holds application-wide state shared by the forms and controls: the database connection,
' settings, sign arrays and the drag state of a floating picture box. ChangeCellImage fills a
' picture box with a scaled image of a named cell, creating a temporary .emf beside the executable
' and deleting it afterwards. TranslateCoordinates and MoveWindow read gPicLocation, gSplitLeft
' and the gX/gY/gClickX/gClickY fields, so callers must set those first. The other helpers convert
' angles, measure distance and pair captions with IDs.
Imports System.Data.OleDb
Imports System
Imports System.Environment
Imports System.IO

'Has to be different from app name
Module Globals
    Public menuConn As New OleDb.OleDbConnection
    Public gUstnComm As ustnCommunication
    Public gConfig As New UserSettings
    Public gConfigFile As String
    Public bRunningRedline As Boolean

    Public wfStandard As ctlStandard
    Public wfTrafficSigning As ctlTrafficSigning
    Public currControl As Control

    Public regSign() As TrafficSigning.SIGNS
    Public warnSign() As TrafficSigning.SIGNS
    Public dSign() As TrafficSigning.SIGNS
    Public mSign() As TrafficSigning.SIGNS
    Public otherSign() As TrafficSigning.SIGNS
    Public topSign() As TrafficSigning.SIGNS

    Public Const PIC_LOC_MAIN As Integer = 1
    Public Const PIC_LOC_BTN As Integer = 2
    Public Const PIC_LOC_TOP As Integer = 3

    Public gPicBox As PictureBox
    Public gPicLocation As Integer
    Public gMove As Boolean
    Public gX As Integer
    Public gY As Integer
    Public gClickX As Integer
    Public gClickY As Integer
    Public gSplitLeft As Integer
    Public gCurrImage As String
    Public gImageFile As String
    Public gRootPath As String
    Public gAccessProvider As String

    Public Sub ChangeCellImage(ByRef picBox As PictureBox, ByVal cellName As String)

        ' Static, so its value persists across calls; it is passed to CreateImageFile whenever an
        ' image file has to be created.
        Static bOpenAs97 As Integer = 1

        Dim imgCell As Image = Nothing

        If cellName = "" Then
            picBox.BackgroundImage = Nothing
            picBox.Refresh()
            Exit Sub
        End If
        ' Clearing first means a failed load leaves the box empty instead of showing the previous
        ' cell.
        picBox.BackgroundImage = Nothing
        picBox.Refresh()

        Dim cellPath As String = Path.Combine(Application.StartupPath, cellName & ".emf")
        If Not File.Exists(cellPath) Then
            ustnInterface.CreateImageFile(picBox, cellName, cellPath, bOpenAs97)
        End If
        Try
            imgCell = Image.FromFile(cellPath)
        Catch
            imgCell = Nothing
        End Try

        If imgCell Is Nothing Then
            Exit Sub
        End If

        ' Copying into new bitmaps sized to the box gives the box its own image, so imgCell can be
        ' disposed and its file deleted without affecting what is displayed.
        Dim cellTemp As Bitmap = New Bitmap(imgCell)

        Dim cellScale As New Bitmap(picBox.Width, picBox.Height)
        Dim tempgraphic As Graphics = Graphics.FromImage(cellScale)
        tempgraphic.DrawImage(cellTemp, 0, 0, (cellScale.Width + 1), (cellScale.Height + 1))
        tempgraphic.Dispose()
        cellTemp.Dispose()
        picBox.BackgroundImage = cellScale
        picBox.SizeMode = PictureBoxSizeMode.StretchImage
        picBox.Refresh()

        imgCell.Dispose()
        imgCell = Nothing

        'Now cleanup files
        Try
            ' Image.FromFile keeps the file open until the image is disposed, so this delete must
            ' come after imgCell.Dispose above.
            If File.Exists(cellPath) Then Kill(cellPath)
        Catch
            'just ignore
        End Try

    End Sub
    
    ''' <summary>
    ''' Writes into iLeft/iTop the position of the target picture box by summing the Left/Top of its
    ''' nested containers; when no case matches, both arguments are left unchanged.
    ''' </summary>
    Public Sub TranslateCoordinates(ByRef iLeft As Integer, ByRef iTop As Integer)

        If gPicLocation = PIC_LOC_MAIN Then
            If startupMain.gMain Is Nothing Then Exit Sub
            iLeft = startupMain.gMain.Panel3.Left + startupMain.gMain.pbxMain.Left
            iTop = startupMain.gMain.Panel3.Top + startupMain.gMain.pbxMain.Top

            Exit Sub
        End If

        If currControl Is Nothing Then Exit Sub
       
        If currControl.Name = "ctlTrafficSigning" Then
            If gPicLocation = PIC_LOC_BTN Then
                ' The control cases add gSplitLeft plus 3 to the container offsets, which the main
                ' picture box case above does not.
                iLeft = gSplitLeft + 3 + wfTrafficSigning.gbxSigns.Left + wfTrafficSigning.pbxTrafficSmall.Left
                iTop = wfTrafficSigning.gbxSigns.Top + wfTrafficSigning.pbxTrafficSmall.Top
                Exit Sub
            ElseIf gPicLocation = PIC_LOC_TOP Then
                iLeft = gSplitLeft + 3 + wfTrafficSigning.pbxTrafficBig.Left
                iTop = wfTrafficSigning.pbxTrafficBig.Top
                Exit Sub
            End If
        End If

        If currControl.Name = "ctlStandard" Then
            iLeft = gSplitLeft + 3 + wfStandard.gbxMain.Left + wfStandard.pbxStandard.Left
            iTop = wfStandard.gbxMain.Top + wfStandard.pbxStandard.Top
            Exit Sub
        End If
    End Sub

    ''' <summary>
    ''' Shifts the box by how far the pointer moved since the click: click at (10,10) with the
    ''' pointer now at (15,8) moves it 5 right and 2 up.
    ''' </summary>
    Public Sub MoveWindow(ByVal picBox As PictureBox)
        If picBox Is Nothing Then Exit Sub
        picBox.Left = picBox.Left + (gX - gClickX)
        picBox.Top = picBox.Top + (gY - gClickY)
    End Sub

    Public Function DEGRAD(ByVal a As Double) As Double
        Return a * PI / 180.0
    End Function

    Public Function RADDEG(ByVal a As Double) As Double
        Return a * 180.0 / PI
    End Function

    ''' <summary>
    ''' Works in Double, so squaring large differences cannot overflow Integer; (0,0) to (3,4) gives
    ''' 5.
    ''' </summary>
    Public Function DistanceTo(ByVal x1 As Integer, ByVal y1 As Integer, ByVal x2 As Integer, ByVal y2 As Integer) As Double
        Dim dx As Double = x2 - x1
        Dim dy As Double = y2 - y1
        DistanceTo = ((dx * dx) + (dy * dy)) ^ 0.5
    End Function

    ''' <summary>
    ''' ToString returns the caption, so a list control displays ShownItem while ID travels with the
    ''' item.
    ''' </summary>
    Public Class StringIDPair
        Public ShownItem As String
        Public ID As String
        Public Sub New(ByVal Caption As String, ByVal IDStr As String)
            ID = IDStr
            ShownItem = Caption
        End Sub

        Public Overrides Function ToString() As String
            Return ShownItem
        End Function
    End Class

End Module
