Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Friend Class cRecentFiles
	
	'Class name:         cRecentFiles
	
	'Purpose: This class manages the recent files list
	'
	'   Note: Upon initialization by frmMain:
	'           (1) The recent files settings are loaded from the registry for the
	'               specified registry key (msRegKey). A collection of files (mcolFiles)
	'               will be populated with the recent files list.
	'           (2) Add a new file to the list.
	'           (3) Remove a file from the list.
	'           (4) Number of files in the list.
	'           (5) Get a file name based on its position in the list.
	'           (6) This class will keep only the most recent files based
	'               on the MAX_FILES constant
	
	'Specify the maximum number of recent files to maintain
	'An integer value between 1 and 32,767
	
	Const MAX_FILES As Short = 5
	
	'Collection containing recent files
	Private mcolFiles As New Collection
	
	'Registry key that holds recent files
	Private msRegKey As String
	
	Public Sub Init(ByRef sRegKey As String)
		'Initialize method
		
		'Store registry key
		msRegKey = sRegKey
		
		'Get recent files from registry
		Dim v(,) As String
		Dim i As Short
		Dim lb As Short
		Dim ub As Short
		v = GetAllSettings(sRegKey, "RF")
		If IsNothing(v) Then
			Exit Sub
		End If
		ub = UBound(v, 1)
		lb = LBound(v, 1)
		' Each entry is inserted at the front, so walking backward keeps the stored order, newest
		' first.
		For i = ub To lb Step -1
			AddRFEntry(v(i, 0))
		Next 
	End Sub
	
	Public Sub AddRF(ByRef sEntry As String)
		'Add a file entry to the recent file list
		
		If Len(VB.Trim(sEntry)) > 0 Then
			'Remove any existing entry and add at beginning
			On Error Resume Next
			' The file name is also the key, so an existing entry must go before re-adding it or
			' Add raises a duplicate key error; a missing entry raises an error that is ignored.
			mcolFiles.Remove(sEntry)
			On Error GoTo 0
			AddRFEntry(sEntry)
			ShrinkIfNeeded()
			SaveRF()
		End If
	End Sub
	
	Public Sub RemoveRF(ByRef sEntry As String)
		'Remove a file entry from the recent file list
		
		If Len(VB.Trim(sEntry)) > 0 Then
			On Error Resume Next
			mcolFiles.Remove(sEntry)
			On Error GoTo 0
			ShrinkIfNeeded()
			SaveRF()
		End If
	End Sub
	
	Private Sub AddRFEntry(ByRef sFileName As String)
		'Helper method to add a file entry
		
		'Add at beginning
		If mcolFiles.Count = 0 Then
			' Add with a before position of 1 fails on an empty collection.
			mcolFiles.Add(sFileName, sFileName)
		Else
			mcolFiles.Add(sFileName, sFileName, 1)
		End If
	End Sub
	
	Private Function ShrinkIfNeeded() As Boolean
		'Shrink the list if we've exceeded the max
		
		Do While mcolFiles.Count() > MAX_FILES
			' Drops the last item, which is the oldest.
			mcolFiles.Remove(mcolFiles.Count())
		Loop 
	End Function
	
	Private Sub SaveRF()
		'Save recent files to the registry
		Dim sVal As String
		Dim v As Object
		
		On Error Resume Next
		' Clears old entries first; fails if none are stored yet.
		DeleteSetting(msRegKey, "RF")
		On Error GoTo 0
		For	Each v In mcolFiles
			sVal = CStr(v)
			' The name is the value name, so Init reads column 0.
			SaveSetting(msRegKey, "RF", sVal, "")
		Next v
	End Sub
	
	''' <summary>
	''' Index is 1-based.
	''' </summary>
	Public Function getRF(ByRef Index As Short) As String
		'Return the text of the specified recent file
		
		getRF = CStr(mcolFiles.Item(Index))
	End Function
	
	Public Function numRF() As Short
		'Return number of recent files
		
		numRF = mcolFiles.Count()
	End Function
End Class
