' Shows a dialog of up to three labeled choices for one menu node and returns the picked values as
' one comma-separated string. On load, it queries the child rows of ParentID from tableName
' through Globals.menuConn, and each of the first three children becomes a visible label. A second
' query per label fills its combo box with that child's own children. A "User Defined" child makes
' the combo editable and adds strings saved earlier through gConfig. The caller sets tableName,
' ParentID and menuItem before the form loads and reads returnString after it closes, where OK has
' also saved typed values back to gConfig.
Option Strict On
Option Explicit On
Imports System.Data
Imports System.Data.OleDb
Imports Bentley.Interop.MicroStationDGN


Public Class frmCreateText
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()
    End Sub

    'Public variables
    Public tableName As String
    ''' <summary>
    ''' Concatenated unquoted into the WHERE clause, so it must be text the query can read as a
    ''' ParentID value.
    ''' </summary>
    Public ParentID As String
    Public menuItem As String
    Public returnString As String


    ''' <summary>
    ''' Hold each combo's sorted, de-duplicated choices; OK appends a typed value to the matching
    ''' list.
    ''' </summary>
    Private itemList1 As ArrayList
    Private itemlist2 As ArrayList
    Private itemlist3 As ArrayList

#End Region

    Private Sub CreateText_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        'Declare variables
        Dim myTable As New DataTable
        Dim objLabel As Label = Nothing
        Dim objComboBox As ComboBox = Nothing
        Dim objEditBox As Label = Nothing
        Dim alList As ArrayList = Nothing
        Dim strSQL As String
        Dim myAdapter As OleDbDataAdapter
        Dim myDataset As DataSet
        Dim myRow As DataRow

        'Connect to the database and find all the labels for this menu item
        strSQL = "SELECT * from [" & tableName & "] WHERE ParentID = " & ParentID
        myAdapter = New OleDbDataAdapter(strSQL, Globals.menuConn)
        myDataset = New DataSet
        myAdapter.Fill(myDataset, tableName)

        'Hide all the labels
        Label1.Visible = False
        Label2.Visible = False
        Label3.Visible = False
        ComboBox1.Visible = False
        ComboBox2.Visible = False
        ComboBox3.Visible = False
        lblEdit1.Visible = False
        lblEdit2.Visible = False
        lblEdit3.Visible = False

        'Loop for each label/caption
        Dim intCount As Integer = 1
        Dim strCaption As String

        For Each myRow In myDataset.Tables(tableName).Rows
            Select Case intCount
                Case 1
                    objLabel = Label1
                    objComboBox = ComboBox1
                    objEditBox = lblEdit1
                Case 2
                    objLabel = Label2
                    objComboBox = ComboBox2
                    objEditBox = lblEdit2
                Case 3
                    objLabel = Label3
                    objComboBox = ComboBox3
                    objEditBox = lblEdit3
                ' Rows past the third get no control, so at most three captions ever show.
                Case Else
                    objLabel = Nothing
            End Select

            If objLabel IsNot Nothing Then
                objLabel.Text = myRow.Item("Caption").ToString & ":"
                ' MenuID is kept in Tag so the second loop can query this caption's children as
                ' their ParentID.
                objLabel.Tag = myRow.Item("MenuID").ToString
                objLabel.Visible = True
            End If
            intCount += 1
        Next

        For intCount = 1 To 3
            Select Case intCount
                Case 1
                    objLabel = Label1
                    objComboBox = ComboBox1
                    objEditBox = lblEdit1
                    itemList1 = New ArrayList
                    alList = itemList1
                Case 2
                    objLabel = Label2
                    objComboBox = ComboBox2
                    objEditBox = lblEdit2
                    itemlist2 = New ArrayList
                    alList = itemlist2
                Case 3
                    objLabel = Label3
                    objComboBox = ComboBox3
                    objEditBox = lblEdit3
                    itemlist3 = New ArrayList
                    alList = itemlist3
                Case Else
                    objLabel = Nothing
            End Select
            ' Only labels given a row above are visible, so a node with one child fills just combo
            ' 1; Case Else cannot occur with a 1 to 3 loop.
            If objLabel.Visible Then
                objComboBox.Visible = True
                strSQL = "SELECT * from [" & tableName & "] WHERE ParentID = " & objLabel.Tag.ToString
                myAdapter = New OleDbDataAdapter(strSQL, Globals.menuConn)
                myDataset = New DataSet
                myAdapter.Fill(myDataset, tableName)

                objComboBox.Items.Clear()
                objComboBox.Items.Add("(None)")
                objComboBox.DropDownStyle = ComboBoxStyle.DropDownList
                For Each myRow In myDataset.Tables(tableName).Rows
                    strCaption = myRow.Item("Caption").ToString
                    ' The "User Defined" row is not listed as a choice; it turns the combo into a
                    ' free-text DropDown and shows the matching edit label.
                    If strCaption = "User Defined" Then
                        objComboBox.DropDownStyle = ComboBoxStyle.DropDown
                        objEditBox.Visible = True
                    Else
                        alList.Add(strCaption)
                    End If
                Next

                If objComboBox.DropDownStyle = ComboBoxStyle.DropDown Then
                    'get the saved items
                    Dim slist As ArrayList = gConfig.BuildStrings(tableName & menuItem & objLabel.Text.Replace(":", "").Trim)
                    If slist IsNot Nothing Then
                        For Each sitem As String In slist
                            alList.Add(sitem)
                        Next
                    End If
                End If

                'Sort the arraylist
                alList.Sort(New SmartSort.StringComparer)
                ' Sorting must come first because removeDuplicates only drops neighbouring equal
                ' strings; "(None)" was added before these items, so it stays at the top.
                removeDuplicates(alList)
                Dim strItem As String
                For Each strItem In alList
                    objComboBox.Items.Add(strItem)
                Next
                ' In a DropDownList this selects the "(None)" item, which OK treats as no choice.
                objComboBox.Text = "(None)"
            End If
        Next


    End Sub

    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click

        ' An OK with every combo at "(None)" returns an empty string.
        returnString = ""
        Dim strSep As String = ""
        Dim strCaptionName As String
        If Label1.Visible Then
            If ComboBox1.Text = "(None)" Then
            Else
                If ComboBox1.DropDownStyle = ComboBoxStyle.DropDown Then
                    itemList1.Add(ComboBox1.Text)
                    removeDuplicates(itemList1)
                    strCaptionName = Label1.Text.Replace(":", "").Trim
                    ' Typed sizes in the first combo are kept for this session's list but not
                    ' saved to gConfig.
                    If strCaptionName <> "Size" Then
                        gConfig.AddBuildItem(tableName & menuItem & strCaptionName, ComboBox1.Text)
                    End If
                End If
                returnString = ComboBox1.Text
                strSep = ", "
            End If
        End If

        If Label2.Visible Then
            If ComboBox2.Text = "(None)" Then
            Else
                If ComboBox2.DropDownStyle = ComboBoxStyle.DropDown Then
                    itemlist2.Add(ComboBox2.Text)
                    removeDuplicates(itemlist2)
                    strCaptionName = Label2.Text.Replace(":", "").Trim
                    gConfig.AddBuildItem(tableName & menuItem & strCaptionName, ComboBox2.Text)
                End If
                ' strSep is only ", " once an earlier combo gave a value, so choices "2",
                ' "(None)", "Steel" give "2, Steel" with no doubled separator.
                returnString &= strSep & ComboBox2.Text
                strSep = ", "
            End If
        End If

        If Label3.Visible Then
            If ComboBox3.Text = "(None)" Then
            Else
                If ComboBox3.DropDownStyle = ComboBoxStyle.DropDown Then
                    itemlist3.Add(ComboBox3.Text)
                    removeDuplicates(itemlist3)
                    strCaptionName = Label3.Text.Replace(":", "").Trim
                    gConfig.AddBuildItem(tableName & menuItem & strCaptionName, ComboBox3.Text)
                End If
                returnString &= strSep & ComboBox3.Text
                strSep = ", "
            End If
        End If

        ' Trim only strips whitespace at the ends, such as spaces typed around the first or last
        ' value.
        returnString = returnString.Trim

        Me.Close()

    End Sub

    ''' <summary>
    ''' Cancel leaves returnString untouched, so a caller sees Nothing unless it was set before.
    ''' </summary>
    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Walks backward so a RemoveAt never shifts an index still to be checked; e.g. "a","a","b":
    ''' index 2 "b" vs "a" stays, index 1 "a" vs "a" is removed, leaving "a","b". Lists of zero or
    ''' one item skip the loop.
    ''' </summary>
    Private Sub removeDuplicates(ByVal itemList As ArrayList)
        Dim lngEnd As Integer
        lngEnd = itemList.Count
        For intcount As Integer = lngEnd - 1 To 1 Step -1
            If itemList(intcount).ToString = itemList(intcount - 1).ToString Then
                itemList.RemoveAt(intcount)
            End If
        Next
    End Sub

    Private Sub ComboBox1_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles ComboBox1.KeyPress
        Dim cbo As ComboBox = CType(sender, ComboBox)
        Dim KeyAscii As Integer
        Dim blnAccept As Boolean

        ' Filtering applies only when the first caption is "Size"; other captions accept every
        ' key.
        If Label1.Text <> "Size:" Then
            blnAccept = True
            Exit Sub
        End If
        KeyAscii = Asc(e.KeyChar)
        blnAccept = False
        ' Control characters such as Backspace always pass so editing still works.
        If KeyAscii < 32 Then
            blnAccept = True
        ElseIf KeyAscii >= 48 And KeyAscii <= 57 Then  '0 to 9
            ' Digits are refused once a foot or inch mark is present, so the mark can only end the
            ' number.
            If (InStr(cbo.Text, """") = 0 And InStr(cbo.Text, "'") = 0) Then blnAccept = True
        ElseIf KeyAscii = 46 Then   'decimal
            If (InStr(cbo.Text, """") = 0 And InStr(cbo.Text, "'") = 0) Then
                If InStr(cbo.Text, CStr(Chr(KeyAscii))) = 0 Then
                    blnAccept = True
                Else
                    ' A second decimal point is allowed only when the existing one is selected and
                    ' will be replaced; e.g. "12.5" with nothing selected refuses ".".
                    If InStr(cbo.SelectedText, CStr(Chr(KeyAscii))) <> 0 Then
                        blnAccept = True
                    End If
                End If
            End If
        ElseIf ((KeyAscii = 34 Or KeyAscii = 39)) Then  'inches and feet
            ' Only one unit mark is allowed: typing " into "12.5" gives 12.5", after which no
            ' further digits, points or marks are accepted.
            If (InStr(cbo.Text, """") = 0 And InStr(cbo.Text, "'") = 0) Then blnAccept = True
        End If
        If Not blnAccept Then
            ' Setting Handled stops the combo from taking the character, and the beep marks the
            ' refusal.
            e.Handled = True
            Beep()
        End If
    End Sub

End Class
