' Stores per-user settings as one XML file and restores them. Public fields hold simple settings,
' and private keyed collections hold group-menu settings, per-menu text strings and build lists.
' Load reads the file path from GetConfigFile and copies each matching add element into the public
' field of the same name through reflection. It then passes the same document to
' loadGroupSettings, loadUserStrings and loadBuildList. Save rewrites the whole file under one
' AppConfig root, in this order: fields, traffic-sign text, group settings, user strings, build
' lists. The loaders add keyed entries without clearing the collections, so a repeated name makes
' Collection.Add throw.
Imports System.Xml
Imports System.Text
Imports System.Reflection

''' <summary>
''' Save writes every public instance field whose type is not Collection, and Load reads them back
''' by name. Declaring a new public field therefore adds a persisted setting with no other code
''' change. Because every such field is a String, conversion on load never changes the text.
''' </summary>
Public Class UserSettings

#Region "Private Types and Methods for the User Settings Class"

    ''' <summary>
    ''' Holds one group menu's state in menuSettings, keyed by Name. GroupSetting reads and writes
    ''' it one value at a time, writeGroupSettings saves it as a Setting element, and
    ''' loadGroupSettings rebuilds it.
    ''' </summary>
    Private Class menuSetting
        Public Name As String
        Public Status As String
        Public Button As String
        Public StartCommand As String
        Public strType As String
        Public PickString As String
        Public showCells As Boolean
        Public showLines As Boolean
        Public showText As Boolean
        Public showPatterns As Boolean
        Public filterIndex As Integer
        Public dialogSize As String
    End Class

    ''' <summary>
    ''' A named list of strings, used for both textStrings and buildList. The add methods and the
    ''' loaders keep each list at no more than 10 entries.
    ''' </summary>
    Private Class stringList
        Public name As String
        Public strings As ArrayList
    End Class

    ''' <summary>
    ''' Keyed by menu name. Entries are created by loadGroupSettings or, on first write, by the
    ''' GroupSetting setter.
    ''' </summary>
    Private menuSettings As New Collection
    ''' <summary>
    ''' Keyed by menu name. Filled by loadUserStrings and AddUserString, and edited in place by
    ''' DeleteUserString and RenameUserString.
    ''' </summary>
    Private textStrings As New Collection
    ''' <summary>
    ''' Keyed by item name. Filled by loadBuildList and AddBuildItem.
    ''' </summary>
    Private buildList As New Collection

#End Region

#Region "Start UserSetting Variables Setup"

    'start form settings
    Public AlwaysOnTop As String = "True"
    'state of UI when closed (expanded or collapsed)
    Public SettingsState As String = "True"
    'saved treeview Node State
    Public TreeviewPathSelection As String = ""
    ''memory of traffic sign placement dialog
    '''''''''''''''''''''''''''''''''''''''
    Public TrafficSignPlace As String = "Sign & Structure"
    Public TrafficSignStatus As String = "1"
    Public TrafficSignStructure As String = "1"
    Public TrafficSignButton As String = "1"
    Public TrafficSignIndex As String = "0"
    Public TrafficSignDialog As String = "Not Set"
    Public TrafficSignSize As String = "80,80"
    Public TrafficSignLocation As String = "232,40"
    Public TrafficSignFHWA As String = "True"
    Public TrafficSignCSUP As String = "True"
    '''''''''''''''''''''''''''''''''''''''
    'Group Menu Button Settings
    Public GroupMenu0 As String = "False"
    ''' <summary>
    ''' Together with GroupMenu0, these 21 fields set the index range 0 to 20 that GroupMenuState
    ''' can reach. Each value is stored as the text "True" or "False".
    ''' </summary>
    Public GroupMenu1 As String = "False"
    Public GroupMenu2 As String = "False"
    Public GroupMenu3 As String = "False"
    Public GroupMenu4 As String = "False"
    Public GroupMenu5 As String = "False"
    Public GroupMenu6 As String = "False"
    Public GroupMenu7 As String = "False"
    Public GroupMenu8 As String = "False"
    Public GroupMenu9 As String = "False"
    Public GroupMenu10 As String = "False"
    Public GroupMenu11 As String = "False"
    Public GroupMenu12 As String = "False"
    Public GroupMenu13 As String = "False"
    Public GroupMenu14 As String = "False"
    Public GroupMenu15 As String = "False"
    Public GroupMenu16 As String = "False"
    Public GroupMenu17 As String = "False"
    Public GroupMenu18 As String = "False"
    Public GroupMenu19 As String = "False"
    Public GroupMenu20 As String = "False"
    'print add setting
    Public dialogPos As String = "Not Set"
    'print add setting
    Public dialogSize As String = "Not Set"
    'Group Menu Width
    Public GroupTVWidth As String = "Not Set"
    'print save setting
    Public PreviewLocation As String = "1"
    'splitter position
    Public SplitterLocation As String = "200"

    'create an index to easily reference settings
    Default Public Property GroupMenuState(ByVal iGrp As Integer) As Boolean
        Get
            ' The field name is built from the index, so index 3 reads GroupMenu3. An index
            ' outside 0 to 20 finds no field, and GetValue then fails on Nothing.
            Dim objField As FieldInfo = Me.GetType().GetField("GroupMenu" & iGrp)
            ' The string field is converted to Boolean. "True" and "False" convert in any letter
            ' case, and other non-numeric text throws InvalidCastException.
            Dim objValue As Boolean = CType(objField.GetValue(Me), Boolean)

            Return objValue
        End Get

        Set(ByVal Value As Boolean)
            Dim objField As FieldInfo = Me.GetType().GetField("GroupMenu" & iGrp)

            ' The Boolean is stored back as "True" or "False" so the field stays a String, which
            ' Save writes out as text.
            objField.SetValue(Me, Value.ToString())
        End Set
    End Property

#End Region

#Region "Load User Settings"

    Dim configFileOverride As String

    Public Sub Load()
        Dim elemList As System.Xml.XmlNodeList
        Dim configDoc As New XmlDocument
        Dim fInfo As FieldInfo
        Dim configElement As System.Xml.XmlNode
        Dim ConfigVariables() As FieldInfo
        Dim gName As New ArrayList
        Dim gStatus As New ArrayList
        Dim gButton As New ArrayList
        Dim xEnum, Enum2 As System.Collections.IEnumerator
        Dim gTrafficSign As New ArrayList
        Dim iCount As Integer
        Dim fieldValue As Object
        Dim strValue As String
        Dim intValue As Integer
        Dim boolValue As Boolean

        ' An empty result means the path could not be resolved, and File.Exists("") is False, so
        ' the exit on the next check covers that case too.
        strValue = GetConfigFile()

        'quit if user was not found and no configuration file could be written.
        If Not System.IO.File.Exists(strValue) Then Exit Sub

        ' With no resolver, Load does not fetch external resources such as DTDs that the file
        ' refers to.
        configDoc.XmlResolver = Nothing
        ' Malformed XML throws here, and the exception is not caught in this method.
        configDoc.Load(strValue)

        ' GetFields with no flags returns the public fields, so the private collections are never
        ' matched.
        ConfigVariables = Me.GetType.GetFields()

        Dim node As System.Xml.XmlNode
        For Each fInfo In ConfigVariables
            ' Each field is looked up by its own name, for example key='SplitterLocation'. A field
            ' with no matching element keeps its initial value.
            node = configDoc.SelectSingleNode("//AppConfig/add[@key='" & fInfo.Name & "']")
            If Not node Is Nothing Then
                ' ChangeType converts the attribute text to the field's type. For a String field
                ' the text is kept unchanged.
                fieldValue = System.Convert.ChangeType(node.Attributes("value").Value, fInfo.FieldType)
                fInfo.SetValue(Me, fieldValue)
            End If
        Next

        ''Load the group settings
        loadGroupSettings(configDoc)

        ''Load the user strings
        loadUserStrings(configDoc)

        ''Load the build List
        loadBuildList(configDoc)

        ' Releases the document, which is not used after the three loaders have run.
        configDoc = Nothing

    End Sub

#End Region

#Region "Save User Settings"

    Public Sub Save()
        Dim X As Integer

        Dim strValue As String

        Dim fInfo As FieldInfo

        ' Save uses the same cached path as Load, so both always use one file.
        strValue = GetConfigFile()

        'a failure occured in getting the configuration file
        If strValue = "" Then Exit Sub

        'it appears that user settings is getting an incorrect config directory when
        'starting a different session of microstation, causing a false cube-setup and 
        'deleting the settings file.
        If Not System.IO.Directory.Exists(System.IO.Path.GetDirectoryName(strValue)) Then Exit Sub

        ' Creates the file or overwrites it, encoded as UTF-16. Everything below rebuilds the full
        ' content, so any part not written here is lost from the file.
        Dim writer As New XmlTextWriter(strValue, Encoding.Unicode)

        writer.Formatting = Formatting.Indented
        writer.Indentation = 4

        ' Writes the XML declaration before the AppConfig root element.
        writer.WriteStartDocument()
        writer.WriteStartElement("AppConfig")

        ' Only public instance fields are written. The Collection check also excludes any public
        ' field of that type.
        For Each fInfo In Me.GetType().GetFields(BindingFlags.Instance Or BindingFlags.Public)
            If fInfo.FieldType.Name <> "Collection" Then
                writer.WriteStartElement("add")
                writer.WriteAttributeString("key", fInfo.Name)
                ' Each value is written as its ToString text, which Load converts back with
                ' ChangeType.
                writer.WriteAttributeString("value", fInfo.GetValue(Me).ToString)
                writer.WriteEndElement()
            End If
        Next

        ' Wraps the cell elements that writeTrafficSignData produces from six sign arrays.
        ' loadTrafficSignData later looks up those cell elements here by name.
        writer.WriteStartElement("TrafficSigningCells")
        writeTrafficSignData(writer, regSign)
        writeTrafficSignData(writer, warnSign)
        writeTrafficSignData(writer, mSign)
        writeTrafficSignData(writer, dSign)
        writeTrafficSignData(writer, topSign)
        writeTrafficSignData(writer, otherSign)

        writer.WriteEndElement()

        ''write the group settings
        writeGroupSettings(writer)

        ''write the user strings
        writeUserStrings(writer)

        ''write the build list
        writeBuildList(writer)

        ' Closes AppConfig. Close then flushes the output and releases the file.
        writer.WriteEndElement()
        writer.Close()

    End Sub

#End Region

#Region "Group Plus Settings"

    ''' <summary>
    ''' Writes one Setting element per menuSetting. StartCommand is written as Command and strType
    ''' as TypeStr, the same attribute names loadGroupSettings reads.
    ''' </summary>
    Private Sub writeGroupSettings(ByVal writer As System.Xml.XmlWriter)
        Dim setting As menuSetting
        writer.WriteStartElement("GroupSettings")

        For Each setting In menuSettings
            writer.WriteStartElement("Setting")
            writer.WriteAttributeString("Name", setting.Name)
            writer.WriteAttributeString("Status", setting.Status)
            writer.WriteAttributeString("Button", setting.Button)
            writer.WriteAttributeString("TypeStr", setting.strType)
            writer.WriteAttributeString("PickString", setting.PickString)
            writer.WriteAttributeString("Command", setting.StartCommand)
            writer.WriteAttributeString("ShowLines", setting.showLines.ToString)
            writer.WriteAttributeString("ShowText", setting.showText.ToString)
            writer.WriteAttributeString("ShowCells", setting.showCells.ToString)
            writer.WriteAttributeString("ShowPatterns", setting.showPatterns.ToString)
            writer.WriteAttributeString("FilterIndex", setting.filterIndex.ToString)
            writer.WriteAttributeString("DialogSize", setting.dialogSize)
            writer.WriteEndElement()
        Next

        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' The key is a menu name followed by a value word, for example "Menu1Button". The word is
    ''' found by IndexOf, tried in a fixed order where the first match wins, and the name is the
    ''' text before it. IndexOf must be above 0, so the name cannot be empty. For "Menu1Button",
    ''' "Status" gives -1 and "Button" gives 5, so valueType is "Button" and name is "Menu1". A name
    ''' containing an earlier word changes the split: "MyTypeText" yields Type with name "My".
    ''' </summary>
    Property GroupSetting(ByVal setting As String) As String
        Get
            '//###  warning another element needs to be added if more than 10
            '//### features need to be streched.
            ' I know it's not fast or elegent but it works and will take forever
            ' fixing it.
            Dim valueType As String

            If setting.IndexOf("Status") > 0 Then
                valueType = "Status"
            ElseIf setting.IndexOf("Button") > 0 Then
                valueType = "Button"
            ElseIf setting.IndexOf("Type") > 0 Then
                valueType = "Type"
            ElseIf setting.IndexOf("Dialog") > 0 Then
                valueType = "Dialog"
            ElseIf setting.IndexOf("Lines") > 0 Then
                valueType = "Lines"
            ElseIf setting.IndexOf("Text") > 0 Then
                valueType = "Text"
            ElseIf setting.IndexOf("Cells") > 0 Then
                valueType = "Cells"
            ElseIf setting.IndexOf("Patterns") > 0 Then
                valueType = "Patterns"
            ElseIf setting.IndexOf("Command") > 0 Then
                valueType = "Command"
            ElseIf setting.IndexOf("PickString") > 0 Then
                valueType = "PickString"
            ElseIf setting.IndexOf("Filter") > 0 Then
                valueType = "Filter"
            Else
                valueType = ""
            End If

            Dim name As String
            Dim value As String

            ' With no word matched, valueType is empty and IndexOf("") is 0, so the name is empty
            ' and the lookup below finds nothing.
            name = setting.Substring(0, setting.IndexOf(valueType))

            Dim member As menuSetting

            Try
                ' The Collection indexer throws when the key is absent, and the Catch turns that
                ' into Nothing.
                member = menuSettings(name)
            Catch ex As Exception
                member = Nothing
            End Try

            If Not member Is Nothing Then
                'return the requested value
                Select Case valueType
                    Case "Status"
                        value = member.Status
                    Case "Button"
                        value = member.Button
                    Case "Type"
                        value = member.strType
                    Case "Dialog"
                        value = member.dialogSize
                    Case "Lines"
                        value = member.showLines.ToString
                    Case "Text"
                        value = member.showText.ToString
                    Case "Cells"
                        value = member.showCells.ToString
                    Case "Patterns"
                        value = member.showPatterns.ToString
                    Case "Command"
                        value = member.StartCommand
                    Case "PickString"
                        value = member.PickString
                    Case "Filter"
                        value = member.filterIndex.ToString
                    Case Else
                        value = ""
                End Select
            Else
                value = ""
            End If

            ' Defaults apply when the menu is unknown or the stored string is empty. Boolean and
            ' Filter values always have text once a member exists, so for them a default only
            ' applies to an unknown menu. Keys with no branch here, such as Command, return the
            ' empty string.
            If value = "" Then
                'set the default value
                Select Case valueType
                    Case "Status"
                        value = "1"
                    Case "Button"
                        value = "1"
                    Case "Type"
                        value = "1"
                    Case "Dialog"
                        value = "Not Set"
                    Case "Lines"
                        value = "True"
                    Case "Text"
                        value = "True"
                    Case "Cells"
                        value = "True"
                    Case "Patterns"
                        value = "True"
                    Case "Pick List"
                        value = "1"
                    Case "Filter"
                        value = "1"
                    Case ""
                End Select

            End If

            Return value
        End Get
        Set(ByVal Value As String)
            '//###  warning another element needs to be added if more than 10
            '//### features need to be streched.
            ' I know it's not fast or elegent but it works and will take forever
            ' fixing it.

            Dim valueType As String

            If setting.IndexOf("Status") > 0 Then
                valueType = "Status"
            ElseIf setting.IndexOf("Button") > 0 Then
                valueType = "Button"
            ElseIf setting.IndexOf("Type") > 0 Then
                valueType = "Type"
            ElseIf setting.IndexOf("Dialog") > 0 Then
                valueType = "Dialog"
            ElseIf setting.IndexOf("Lines") > 0 Then
                valueType = "Lines"
            ElseIf setting.IndexOf("Text") > 0 Then
                valueType = "Text"
            ElseIf setting.IndexOf("Cells") > 0 Then
                valueType = "Cells"
            ElseIf setting.IndexOf("Patterns") > 0 Then
                valueType = "Patterns"
            ElseIf setting.IndexOf("PickString") > 0 Then
                valueType = "PickString"
            ElseIf setting.IndexOf("Command") > 0 Then
                valueType = "Command"
            ElseIf setting.IndexOf("Filter") > 0 Then
                valueType = "Filter"
            Else
                valueType = ""
            End If

            Dim name As String
            ' The name is split from the key the same way as in the getter, for example
            ' "Menu1Filter" gives "Menu1".
            name = setting.Substring(0, setting.IndexOf(valueType))

            Dim member As menuSetting

            Try
                member = menuSettings(name)
            Catch ex As Exception
                member = Nothing
            End Try

            ' Writing to an unknown menu creates its entry, so Save will persist it. Fields not
            ' yet set stay Nothing, False or 0. The getter then returns defaults only for the
            ' empty string fields, while the Booleans read "False".
            If member Is Nothing Then
                member = New menuSetting
                member.Name = name
                menuSettings.Add(member, name)
            End If

            Select Case valueType
                Case "Status"
                    member.Status = Value
                Case "Button"
                    member.Button = Value
                Case "Type"
                    member.strType = Value
                Case "Dialog"
                    member.dialogSize = Value
                Case "Lines"
                    ' Text that is not a Boolean or a number throws InvalidCastException back to
                    ' the caller, and in that case no value is changed.
                    member.showLines = CType(Value, Boolean)
                Case "Text"
                    member.showText = CType(Value, Boolean)
                Case "Cells"
                    member.showCells = CType(Value, Boolean)
                Case "Patterns"
                    member.showPatterns = CType(Value, Boolean)
                Case "Command"
                    member.StartCommand = Value
                Case "PickString"
                    member.PickString = Value
                Case "Filter"
                    ' Non-numeric text throws InvalidCastException back to the caller.
                    member.filterIndex = CType(Value, Integer)
            End Select


        End Set
    End Property

    ''' <summary>
    ''' Builds one menuSetting per child of GroupSettings. Name, Status, Button, TypeStr, the four
    ''' Show attributes and DialogSize must all be present. A missing one returns Nothing from
    ''' GetNamedItem, and reading its Value then throws out of Load.
    ''' </summary>
    Public Sub loadGroupSettings(ByVal xmldoc As XmlDocument)
        Dim setting As menuSetting
        Dim maxstrings As Integer = 10

        Dim element As System.Xml.XmlNode
        Dim configElement As System.Xml.XmlNode

        element = xmldoc.SelectSingleNode("//AppConfig/GroupSettings")

        If Not element Is Nothing Then
            For Each configElement In element.ChildNodes
                setting = New menuSetting
                setting.Name = configElement.Attributes.GetNamedItem("Name").Value
                setting.Status = configElement.Attributes.GetNamedItem("Status").Value
                setting.Button = configElement.Attributes.GetNamedItem("Button").Value
                setting.strType = configElement.Attributes.GetNamedItem("TypeStr").Value
                setting.showLines = CType(configElement.Attributes.GetNamedItem("ShowLines").Value, Boolean)
                setting.showText = CType(configElement.Attributes.GetNamedItem("ShowText").Value, Boolean)
                setting.showCells = CType(configElement.Attributes.GetNamedItem("ShowCells").Value, Boolean)
                setting.showPatterns = CType(configElement.Attributes.GetNamedItem("ShowPatterns").Value, Boolean)
                setting.dialogSize = configElement.Attributes.GetNamedItem("DialogSize").Value
                ' Command and PickString are optional as a pair. If either is missing, both end up
                ' empty, even when Command was read successfully before PickString failed.
                Try
                    setting.StartCommand = configElement.Attributes.GetNamedItem("Command").Value
                    setting.PickString = configElement.Attributes.GetNamedItem("PickString").Value
                Catch ex As Exception
                    setting.StartCommand = ""
                    setting.PickString = ""
                End Try
                ' A FilterIndex that is missing or not a number becomes 1.
                Try
                    setting.filterIndex = CType(configElement.Attributes.GetNamedItem("FilterIndex").Value, Integer)
                Catch ex As Exception
                    setting.filterIndex = 1
                End Try
                ' Two Setting elements with the same Name make Add throw on the second one.
                menuSettings.Add(setting, setting.Name)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Keeps a most-recent-first list of up to 10 strings per menu. Duplicates are not checked, so
    ''' adding an existing string stores it twice.
    ''' </summary>
    Public Sub AddUserString(ByVal menuName As String, ByVal UserString As String)
        Dim setting As stringList

        Try
            setting = textStrings(menuName)
        Catch ex As Exception
            setting = Nothing
        End Try

        If setting Is Nothing Then
            setting = New stringList
            setting.name = menuName
            setting.strings = New ArrayList
            setting.strings.Add(UserString)
            textStrings.Add(setting, menuName)
        Else
            setting.strings.Insert(0, UserString)
            ' Inserting at the front of a full list gives 11 entries. Removing index 10 drops the
            ' oldest, leaving 10.
            If setting.strings.Count > 10 Then
                setting.strings.RemoveAt(10)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Removes only the first string equal to UserString. An unknown menu or string changes
    ''' nothing.
    ''' </summary>
    Public Sub DeleteUserString(ByVal menuName As String, ByVal UserString As String)
        Dim setting As stringList

        Try
            setting = textStrings(menuName)
        Catch ex As Exception
            setting = Nothing
        End Try


        If Not setting Is Nothing Then
            Dim strName As String
            For Each strName In setting.strings
                If strName = UserString Then
                    ' Removing during For Each invalidates the enumerator, so the method must exit
                    ' before the loop advances again.
                    setting.strings.Remove(strName)
                    Exit Sub
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Replaces the first match in place, so the renamed string keeps its position in the list. An
    ''' unknown menu or string changes nothing.
    ''' </summary>
    Public Sub RenameUserString(ByVal menuName As String, ByVal oldString As String, ByVal newString As String)
        Dim setting As stringList
        Dim i As Integer
        Dim OldStrName As String

        Try
            setting = textStrings(menuName)
        Catch ex As Exception
            setting = Nothing
        End Try

        If Not setting Is Nothing Then
            i = 0
            For Each OldStrName In setting.strings
                If OldStrName = oldString Then
                    ' i tracks the position of the current item, because For Each gives no index.
                    ' The method exits right after this write, inside its own loop.
                    setting.strings.Item(i) = newString
                    Exit Sub
                End If
                i = i + 1
            Next
        End If
    End Sub

    ''' <summary>
    ''' Writes each list as one TextStrings element with attributes str1, str2 and so on. Double
    ''' quotes are written as "&lt;#&gt;", and loadUserStrings turns them back.
    ''' </summary>
    Private Sub writeUserStrings(ByVal writer As System.Xml.XmlWriter)
        Dim setting As stringList
        Dim i As Integer
        Dim strName As String

        writer.WriteStartElement("UserStrings")

        For Each setting In textStrings
            writer.WriteStartElement("TextStrings")
            writer.WriteAttributeString("Name", setting.name)
            i = 1
            For Each strName In setting.strings
                ' Empty strings are skipped without using up a number, so numbering stays unbroken
                ' for the loader, which stops at the first missing strN. For ["a", "", "b"], only
                ' str1="a" and str2="b" are written.
                If strName <> "" Then
                    writer.WriteAttributeString("str" & i.ToString, strName.Replace(Chr(34), "<#>"))
                    i = i + 1
                End If
            Next

            writer.WriteEndElement()
        Next

        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Rebuilds textStrings from the TextStrings children, reading str1 up to str10 in order.
    ''' </summary>
    Public Sub loadUserStrings(ByVal xmldoc As XmlDocument)
        Dim setting As stringList
        Dim i As Integer
        Dim maxstrings As Integer = 10

        Dim element As System.Xml.XmlNode
        Dim configElement As System.Xml.XmlNode

        element = xmldoc.SelectSingleNode("//AppConfig/UserStrings")

        If Not element Is Nothing Then
            For Each configElement In element.ChildNodes
                setting = New stringList
                setting.name = configElement.Attributes.GetNamedItem("Name").Value
                setting.strings = New ArrayList
                i = 1
                Do
                    Try
                        ' A missing attribute makes GetNamedItem return Nothing. The resulting
                        ' exception ends the loop, so strings after a gap in numbering are not
                        ' read.
                        setting.strings.Add(configElement.Attributes.GetNamedItem("str" & i.ToString).Value.Replace("<#>", Chr(34)))
                    Catch ex As Exception
                        Exit Do
                    End Try
                    i = i + 1
                Loop Until i > maxstrings

                ' A duplicate Name throws here and aborts Load.
                textStrings.Add(setting, setting.name)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns a new ArrayList holding the stored strings, so adding to or removing from it does
    ''' not change the saved list. Returns Nothing for an unknown menu.
    ''' </summary>
    ReadOnly Property UserStrings(ByVal menuName As String) As ArrayList
        Get

            Dim setting As stringList
            Dim strName As String
            Dim strArray As ArrayList



            Try
                setting = textStrings(menuName)
            Catch ex As Exception
                setting = Nothing
            End Try

            If Not setting Is Nothing Then
                strArray = New ArrayList
                For Each strName In setting.strings
                    strArray.Add(strName)
                Next
            Else
                strArray = Nothing
            End If

            Return strArray
        End Get
    End Property

    ''' <summary>
    ''' Like AddUserString, it keeps up to 10 strings newest first, but it skips a string already
    ''' present. An existing entry keeps its position rather than moving to the front.
    ''' </summary>
    Public Sub AddBuildItem(ByVal itemName As String, ByVal UserString As String)
        Dim setting As stringList

        Try
            setting = buildList(itemName)
        Catch ex As Exception
            setting = Nothing
        End Try

        'if nothing then add the item

        If setting Is Nothing Then
            setting = New stringList
            setting.name = itemName
            setting.strings = New ArrayList
            setting.strings.Insert(0, UserString)
            buildList.Add(setting, itemName)
        Else
            'else if the str does not exist then add it
            Dim searchstr As String
            Dim found As Boolean = False

            For Each searchstr In setting.strings
                If searchstr = UserString Then
                    found = True
                    Exit For
                End If
            Next

            If Not found Then
                setting.strings.Insert(0, UserString)
                ' With 10 strings already stored, the insert gives 11, and removing index 10 drops
                ' the oldest.
                If setting.strings.Count > 10 Then
                    setting.strings.RemoveAt(10)
                End If
            End If

        End If

    End Sub

    ''' <summary>
    ''' Writes each non-empty build list as a Strings element with str1, str2 and so on, replacing
    ''' quotes with "&lt;#&gt;". Unlike writeUserStrings, empty strings are written too, so
    ''' numbering stays unbroken.
    ''' </summary>
    Private Sub writeBuildList(ByVal writer As System.Xml.XmlWriter)
        Dim setting As stringList
        Dim i As Integer
        Dim strName As String

        writer.WriteStartElement("BuildLists")

        For Each setting In buildList
            ' Lists with no strings are left out of the file entirely, so they are absent after
            ' the next Load.
            If setting.strings.Count > 0 Then
                writer.WriteStartElement("Strings")
                writer.WriteAttributeString("Name", setting.name)
                i = 1
                For Each strName In setting.strings
                    writer.WriteAttributeString("str" & i.ToString, strName.Replace(Chr(34), "<#>"))
                    i = i + 1
                Next
                writer.WriteEndElement()
            End If
        Next

        writer.WriteEndElement()
    End Sub

    ''' <summary>
    ''' Rebuilds buildList from the BuildLists children. It follows the same rules as
    ''' loadUserStrings: str1 to str10, stopping at the first gap, and throwing on a duplicate Name.
    ''' </summary>
    Public Sub loadBuildList(ByVal xmldoc As XmlDocument)
        Dim setting As stringList
        Dim i As Integer
        Dim maxstrings As Integer = 10

        Dim element As System.Xml.XmlNode
        Dim configElement As System.Xml.XmlNode

        element = xmldoc.SelectSingleNode("//AppConfig/BuildLists")

        If Not element Is Nothing Then
            For Each configElement In element.ChildNodes
                setting = New stringList
                setting.name = configElement.Attributes.GetNamedItem("Name").Value
                setting.strings = New ArrayList
                i = 1
                Do
                    Try
                        setting.strings.Add(configElement.Attributes.GetNamedItem("str" & i.ToString).Value.Replace("<#>", Chr(34)))
                    Catch ex As Exception
                        Exit Do
                    End Try
                    i = i + 1
                Loop Until i > maxstrings

                buildList.Add(setting, setting.name)
            Next

        End If

    End Sub

    ''' <summary>
    ''' Returns a new ArrayList with the stored strings in order, or Nothing when the item is
    ''' unknown.
    ''' </summary>
    Public ReadOnly Property BuildStrings(ByVal itemName As String) As ArrayList
        Get
            Dim setting As stringList
            Dim strName As String
            Dim strArray As ArrayList

            Try
                setting = buildList(itemName)
            Catch ex As Exception
                setting = Nothing
            End Try

            If Not setting Is Nothing Then
                strArray = New ArrayList
                For Each strName In setting.strings
                    strArray.Add(strName)
                Next
            Else
                strArray = Nothing
            End If

            Return strArray

        End Get

    End Property

#End Region

#Region "traffic sign settings"

    ''' <summary>
    ''' Walks the sign entries until the first one with an empty name or the end of the array. For
    ''' each sign it writes only the user texts that are non-empty and differ from origText at the
    ''' same index. psW stays True until the cell element has been opened, so signs with no changed
    ''' text produce no element. For userText {"", "A", "B"} and origText {"", "A", "C"}, it writes
    ''' one cell with a single text element: index 2, value "B".
    ''' </summary>
    Private Sub writeTrafficSignData(ByVal writer As System.Xml.XmlWriter, ByVal signData() As TrafficSigning.SIGNS)
        If Not signData Is Nothing Then
            Dim i As Integer
            Dim j As Integer
            Dim psW As Boolean

            For i = 0 To UBound(signData)
                ' In Visual Basic, a name of Nothing also compares equal to "", so it ends the
                ' walk as well.
                If signData(i).name = "" Then
                    Exit For
                Else
                    psW = True
                    If Not signData(i).userText Is Nothing Then
                        For j = 0 To UBound(signData(i).userText)
                            Dim Q As Boolean
                            Q = signData(i).userText(j) <> ""
                            ' origText is read at each index of userText, so it must be at least
                            ' as long as userText.
                            If Q And (signData(i).userText(j) <> signData(i).origText(j)) Then
                                If psW Then
                                    writer.WriteStartElement("cell")
                                    writer.WriteAttributeString("name", signData(i).name)
                                    psW = False
                                End If
                                writer.WriteStartElement("text")
                                writer.WriteAttributeString("index", j.ToString)
                                writer.WriteAttributeString("value", signData(i).userText(j))
                                writer.WriteEndElement()
                            End If
                        Next
                        ' Closes the cell only if one was opened for this sign.
                        If Not psW Then
                            writer.WriteEndElement()
                        End If
                    End If
                End If
            Next
        End If
    End Sub

    ''' <summary>
    ''' Reads the file again on each call, independently of Load. It fills text by the saved index,
    ''' so the caller must size the array to cover every saved index. Entries with no saved text
    ''' keep whatever the caller put there. Returns False when the file or the named cell is absent.
    ''' </summary>
    Public Function loadTrafficSignData(ByVal signName As String, ByRef text() As String) As Boolean
        'this will try to load the data
        'if it fails then it will load the 
        'defaults, it will return true if valid
        'data is retrieved from the file.
        Dim foundSigns As Boolean
        Dim xDoc As New XmlDocument

        Dim strValue As String
        strValue = GetConfigFile()

        If Not System.IO.File.Exists(strValue) Then Return False

        xDoc.XmlResolver = Nothing
        xDoc.Load(strValue)

        Dim CellElement As System.Xml.XmlNode

        ' signName is placed inside single quotes in the XPath. A name containing an apostrophe
        ' makes the expression invalid, and SelectSingleNode then throws.
        CellElement = xDoc.SelectSingleNode("//AppConfig/TrafficSigningCells/cell[@name='" & signName & "']")

        If Not CellElement Is Nothing Then
            foundSigns = True
            Dim configElement As System.Xml.XmlNode
            Dim index As Integer
            Dim value As String

            For Each configElement In CellElement.ChildNodes
                ' A non-numeric index throws InvalidCastException, and an index beyond the array
                ' throws IndexOutOfRangeException.
                index = CInt(configElement.Attributes.GetNamedItem("index").Value)
                value = configElement.Attributes.GetNamedItem("value").Value
                text(index) = value
            Next
        Else
            foundSigns = False
        End If

        xDoc = Nothing

        Return foundSigns

    End Function

#End Region

#Region "Private Variables and routines"

    ''' <summary>
    ''' Resolves the path once and caches it in gConfigFile. An empty value means it is not resolved
    ''' yet, so a failed attempt returns "" and the next call tries again. MsgOnce is a Static
    ''' local, so each instance shows the missing-variable message at most once.
    ''' </summary>
    Private Function GetConfigFile() As String

        Static MsgOnce As Boolean = True

        If gConfigFile = "" Then

            'quit if CAD is no longer running and it has not found the file name
            'this happens when CAD is closing.
            If Not ustnInterface.isCADStillRunning(False) Then Return gConfigFile

            ' The file name comes from the entry assembly's file without its extension, for
            ' example Menu for Menu.exe.
            Dim fileName As String = System.IO.Path.GetFileNameWithoutExtension(System.Reflection.Assembly.GetEntryAssembly.Location)

            ' In this branch the variable's value is joined to the file name with no separator
            ' added, so the value must supply the trailing one.
            If bRunningRedline Then
                Dim configDir As String

                Try
                    ' A missing variable throws. The Catch leaves gConfigFile empty, and Save and
                    ' Load then do nothing.
                    configDir = ustnInterface.uStnApp.ActiveWorkspace.ConfigurationVariableValue("_USTN_USER", True)
                Catch ex As Exception
                    If MsgOnce Then
                        WindowPos.MsgBoxOnTop("Unable to find configuration variable:  _USTN_USER" & vbNewLine & "User settings will not be loaded or saved.", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
                        MsgOnce = False
                    End If
                    gConfigFile = ""
                    Return gConfigFile
                End Try

                gConfigFile = configDir & fileName & ".config.xml"
            Else
                Dim configDir As String
                Dim configSubDir As String

                Try
                    ' This branch reads a different configuration variable and then adds a
                    ' per-user or shared subfolder below it.
                    configDir = ustnInterface.uStnApp.ActiveWorkspace.ConfigurationVariableValue("_BRINODEX_CFG_USER", True)
                Catch ex As Exception
                    If MsgOnce Then
                        WindowPos.MsgBoxOnTop("Unable to find configuration variable:  _BRINODEX_CFG_USER" & vbNewLine & "User settings will not be loaded or saved.", MessageBoxButtons.OK, Nothing, MessageBoxIcon.Asterisk, Nothing)
                        MsgOnce = False
                    End If
                    gConfigFile = ""
                    Return gConfigFile
                End Try

                ' The Windows logon name picks the per-user subfolder that is checked next.
                configSubDir = System.Environment.UserName

                ' A folder named after the Windows user takes priority. Without one, the shared
                ' "BRINODEX User" folder is used, e.g. entry assembly Menu.exe gives "<cfg>\BRINODEX
                ' User\Menu.config.xml".
                If System.IO.Directory.Exists(configDir & "\" & configSubDir) Then
                    gConfigFile = configDir & "\" & configSubDir & "\" & fileName & ".config.xml"
                Else
                    gConfigFile = configDir & "\BRINODEX User\" & fileName & ".config.xml"
                End If
            End If
        End If

        Return gConfigFile
    End Function

#End Region

End Class
