Option Strict Off
Option Explicit On

''' <summary>
''' Text box for a distance, filtered per key and reformatted on focus loss and on every TextStr or
''' Value set.
''' </summary>
Public Class ctlDistance
    Inherits System.Windows.Forms.UserControl

    ''' <summary>
    ''' Negative values (-1, -2) mean whole numbers, -2 also bans the minus sign, and 0-9 is the
    ''' decimal count.
    ''' </summary>
    Dim m_precision As Integer

    Private Sub formatDistance()

        Try
            ' Both negative modes round through CInt, so "2.5" becomes "2".
            If m_precision < 0 Then
                ' dgnv2 0=fraction 1=integer  this is all handled by msdPrimaryUnit now
                ''  integer distance
                If (txtDistance.Text = "") Then
                    txtDistance.Text = "0"
                Else
                    txtDistance.Text = CInt(txtDistance.Text)
                End If
            Else
                ''  decimal distance
                If (txtDistance.Text = "") Then
                    txtDistance.Text = "0"
                End If
                Dim fs As String
                fs = "0." & New String("0"c, m_precision)
                ' For example, precision 2 turns "3.456" into "3.46".
                txtDistance.Text = CDbl(txtDistance.Text).ToString(fs)
            End If
        Catch
            ' Any failed conversion, such as non-numeric text or a value outside the Integer
            ' range, resets the text to "0".
            txtDistance.Text = "0"
        End Try
    End Sub
    Private Sub txtDistance_LostFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistance.LostFocus
        formatDistance()
    End Sub
    Private Sub txtDistance_KeyPress(ByVal sender As Object, ByVal e As System.Windows.Forms.KeyPressEventArgs) Handles txtDistance.KeyPress
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        ''  Only allow numbers, and minus sign while in text box
        ''  AKA do some input validation
        Dim KeyAscii As Integer
        Dim bAccept As Boolean

        KeyAscii = Asc(e.KeyChar)
        bAccept = False

        ' Backspace and other control keys must pass or editing stops working.
        If (KeyAscii < 32) Then 'let control characters through...
            bAccept = True
        ElseIf KeyAscii >= Asc("0") And KeyAscii <= Asc("9") Then ' allow numbers
            bAccept = True
        ElseIf KeyAscii = Asc(".") Then
            ' allow a decimal point but only when doing a decimal distance
            If m_precision < 0 Then
                ' dgnv2 0=fraction 1=integer this is all handled in msdPrimaryUnit now
                bAccept = False
            Else
                ' Only one decimal point, unless the existing one is selected and will be typed
                ' over.
                If InStr(txtDistance.Text, Chr(KeyAscii)) = 0 Then
                    'decimal point not already in the textbox
                    bAccept = True
                Else
                    ' InStr gives a position; any nonzero value counts as True here.
                    If InStr(txtDistance.SelectedText, Chr(KeyAscii)) Then
                        'decimal point is selcted, then type over the selction
                        bAccept = True
                    End If
                End If
            End If
        ElseIf KeyAscii = Asc("-") Then
            'let minus sign play
            If m_precision = -2 Then
                'no negative allowed
                bAccept = False
            Else
                ' The minus sign is allowed only at the caret start or in empty text.
                If ((txtDistance.SelectionStart > 0) And (txtDistance.Text <> "")) Then
                    'only allowd at beginning
                    bAccept = False
                Else
                    If InStr(txtDistance.Text, Chr(KeyAscii)) = 0 Then
                        'only allowed once
                        bAccept = True
                    Else
                        If InStr(txtDistance.SelectedText, Chr(KeyAscii)) Then
                            'we are typing over the negative symbol
                            bAccept = True
                        End If
                    End If
                End If
            End If
        End If

        ' Marking the key handled keeps the text box from inserting it.
        If (bAccept = False) Then
            'suppress the key press that does not match the mask
            e.Handled = True
            Beep()
        End If
    End Sub
    Private Sub txtDistance_GotFocus(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtDistance.GotFocus
        ' select all the text in the control when we get focus.
        ' set the start to zero and the length as the length of the text in the box
        txtDistance.SelectionStart = 0
        ' Selecting all lets the first keystroke replace the whole value.
        txtDistance.SelectionLength = Len(txtDistance.Text)
    End Sub
    ''' <summary>
    ''' Setting Precision does not reformat the current text; the new value applies at the next
    ''' formatDistance.
    ''' </summary>
    Public Property Precision() As Integer
        ''  get/set the precision for the control.
        ' ***************************
        ' * integer = -1, UOR = -2, decimal = 0 - 9
        ' ***************************

        Get
            Precision = m_precision
        End Get
        Set(ByVal Value As Integer)
            m_precision = Value
        End Set
    End Property
    ''' <summary>
    ''' Returns 0 instead of throwing for empty or unparsable text.
    ''' </summary>
    Public Property Value() As Double
        Get
            Try
                If txtDistance.Text = "" Then
                    Value = 0
                Else
                    Value = CDbl(txtDistance.Text)
                End If
            Catch
                Value = 0
            End Try
        End Get
        Set(ByVal Value As Double)
            Try
                ' Routed through TextStr so the stored text is formatted to the current precision.
                TextStr = CStr(Value)
            Catch
                TextStr = "0"
            End Try
        End Set
    End Property

    Public Property TextStr() As String
        Get
            TextStr = txtDistance.Text
        End Get
        Set(ByVal Value As String)
            txtDistance.Text = Value
            ' The text read back can differ from the value assigned, because it is rounded to the
            ' precision.
            formatDistance()
        End Set
    End Property
    Public Property MaxLength() As Integer
        Get
            MaxLength = txtDistance.MaxLength
        End Get
        Set(ByVal Value As Integer)
            txtDistance.MaxLength = Value
        End Set
    End Property

End Class
