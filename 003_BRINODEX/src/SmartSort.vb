' Supplies IComparer implementations that order strings with embedded numbers naturally, such as
' sign codes. StringComparer compares values that are both numeric as numbers and otherwise calls
' CompareStrings, while SignComparer splits names at the first dash and orders the parts before
' and after it numerically. Both rely on the module functions chrVal, which extracts the
' non-numeric part of a string, and intVal, which extracts its last run of digits. All text
' comparisons are case-insensitive through UCase.
Imports System.Runtime.InteropServices
Imports Microsoft.VisualBasic.Strings
Imports System.Data.OleDb
'clsSmartSort: a class module implementing vbFeatures to sort strings with
'embedded numbers
Module SmartSort
    Public Class StringComparer : Implements IComparer
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements IComparer.Compare
            If IsNumeric(x) And IsNumeric(y) Then
                ' Both values are shifted by 10^8, formatted to three decimals and parsed back, so
                ' numbers that agree to three decimal places compare equal: 1.0004 and 1.0001 both
                ' become 100000001.000 and give 0. A value that fails to convert counts as 0.0.
                Dim numfmt As String = New String("0"c, 30) + ".000"
                Dim dx, dy As Double
                Try
                    dx = CDbl(((1.0 * 10 ^ 8) + CDbl(x)).ToString(numfmt))
                Catch
                    dx = 0.0
                End Try
                Try
                    dy = CDbl(((1.0 * 10 ^ 8) + CDbl(y)).ToString(numfmt))
                Catch
                    dy = 0.0
                End Try
                If dx = dy Then
                    Compare = 0
                ElseIf dx > dy Then
                    Compare = 1
                Else
                    Compare = -1
                End If
            Else
                Compare = CompareStrings(x.ToString, y.ToString)
            End If
        End Function
        Public Function CompareStrings(ByRef str1 As String, ByRef str2 As String) As Integer
            Dim ustr1, ustr2 As String

            ustr1 = UCase(str1)
            ustr2 = UCase(str2)
            ' When the text parts match, the trailing numbers decide, so ITEM2 sorts before ITEM10
            ' (2 < 10) where plain StrComp would put ITEM10 first.
            If StrComp(ustr1, ustr2) = 0 Then
                'Both items are identical
                CompareStrings = 0
            ElseIf StrComp(chrVal(ustr1), chrVal(ustr2)) = 0 Then
                'Non-numeric portions are equal; compare numeric portions
                If intVal(ustr1) > intVal(ustr2) Then
                    CompareStrings = 1
                Else
                    CompareStrings = -1
                End If
            ElseIf IsNumeric(Mid(ustr1, 1, 1)) And IsNumeric(Mid(ustr2, 1, 1)) Then
                'First character numeric in both strings: do numeric compare
                If intVal(ustr1) > intVal(ustr2) Then
                    CompareStrings = 1
                Else
                    CompareStrings = -1
                End If
            Else
                ' Mixed cases, such as one leading digit against one leading letter, fall back to
                ' a plain case-insensitive text comparison.
                CompareStrings = StrComp(ustr1, ustr2)
            End If
        End Function
    End Class
    Public Class SignComparer : Implements IComparer
        Private m_FirstLast As Boolean
        Public Function Compare(ByVal x As Object, ByVal y As Object) As Integer _
           Implements IComparer.Compare
            Return CompareSignNames(x.ToString, y.ToString)
        End Function

        Public Function CompareSignNames(ByRef str1 As String, ByRef str2 As String) As Integer
            Dim ustr1, ustr2 As String
            Dim int1, int2 As Integer

            ' Lowercase "a-" is collapsed to "-" before uppercasing, so R1a-2 is ordered as R1-2.
            ustr1 = UCase(str1.Replace("a-", "-"))
            ustr2 = UCase(str2.Replace("a-", "-"))
            If StrComp(ustr1, ustr2) = 0 Then
                'Both items are identical
                CompareSignNames = 0
            Else
                'Extract main sign number and sub-number
                Dim idash1, idash2 As Integer
                idash1 = ustr1.IndexOf("-")
                idash2 = ustr2.IndexOf("-")
                ' A missing dash, or one at position 0, leaves no main number to split off, so the
                ' whole names are compared as text.
                If idash1 <= 0 Or idash2 <= 0 Then
                    CompareSignNames = StrComp(ustr1, ustr2)
                Else
                    Dim sub1, sub2 As String
                    sub1 = ustr1.Substring(0, idash1)
                    sub2 = ustr2.Substring(0, idash2)
                    'Comparing main sign number
                    If StrComp(chrVal(sub1), chrVal(sub2)) = 0 Then
                        'Non-numeric portions are equal; compare numeric portions
                        int1 = intVal(sub1)
                        int2 = intVal(sub2)

                        If int1 = int2 Then
                            'Compare sub number part
                            Dim ssub1, ssub2 As String
                            ' Example: R1-10 against R1-2 has equal main parts (R and 1), then sub
                            ' numbers 10 > 2 give 1, so R1-2 sorts first.
                            ssub1 = ustr1.Substring(idash1 + 1)
                            ssub2 = ustr2.Substring(idash2 + 1)

                            int1 = intVal(ssub1)
                            int2 = intVal(ssub2)
                            ' With equal sub numbers, the sub parts are compared after removing
                            ' every occurrence of that number's text, so 2A against 2B compares A
                            ' with B.
                            If int1 = int2 Then
                                'If same sub number then compare sub characters
                                CompareSignNames = StrComp(ssub1.Replace(CStr(int1), ""), ssub2.Replace(CStr(int2), ""))
                            ElseIf int1 > int2 Then
                                CompareSignNames = 1
                            Else
                                CompareSignNames = -1
                            End If

                        ElseIf int1 > int2 Then
                            CompareSignNames = 1
                        Else
                            CompareSignNames = -1
                        End If
                    Else
                        'Non-numeric part of str1 and/or str2 exists: treat as string
                        CompareSignNames = StrComp(ustr1, ustr2)
                    End If

                End If
            End If
        End Function

    End Class
    ''' <summary>
    ''' Walks back from the end to the last digit, then past that run of digits and dots: ABC12
    ''' gives ABC. If the string starts with a digit, the text after the run is returned instead, so
    ''' 12AB gives AB, and an all-numeric string gives an empty string.
    ''' </summary>
    Public Function chrVal(ByVal chrStr As String) As String
        'Returns the character portion of a string with trailing digits
        Dim i As Integer, achar As String
        If chrStr = vbNullString Then
            chrVal = ""
        Else
            i = Len(chrStr)
            'Find last numeric character
            achar = Mid(chrStr, i, 1)
            Do While Not IsNumeric(achar) And i > 0
                i = i - 1
                If i > 0 Then
                    achar = Mid(chrStr, i, 1)
                End If
            Loop
            ' When the last digit is not at the end, i moves to the character just after it, so
            ' the strip loop below starts on the trailing text.
            If i = Len(chrStr) Then
            ElseIf IsNumeric(achar) And Not IsNumeric(Mid(chrStr, i + 1, 1)) Then
                'So long as achar is numeric (not alphabetic), following characters (trailing integer) are not returned.
                i = i + 1
                achar = Mid(chrStr, i, 1)
            End If

            'Strip off any trailing numeric characters, then set achar to the
            'trailing non-numeric character
            Do While i > 0 And (IsNumeric(achar) Or achar = ".")
                i = i - 1
                If i > 0 Then
                    achar = Mid(chrStr, i, 1)
                End If
            Loop

            If i = 0 And Not IsNumeric(chrStr) Then
                chrVal = achar
            ElseIf i = 0 And IsNumeric(chrStr) Then
                chrVal = ""
            ElseIf IsNumeric(Mid(chrStr, 1, 1)) Then
                ' First character is numeric
                chrVal = Right(chrStr, Len(chrStr) - i + 1)

            Else
                chrVal = Left(chrStr, i)
            End If
        End If
    End Function
    ''' <summary>
    ''' Returns the last run of digits as an Integer: AB12C3 gives 3, A12 gives 12, and an empty
    ''' string or one without digits gives 0; a run beyond Integer range makes CInt throw.
    ''' </summary>
    Public Function intVal(ByVal intStr As String) As Integer
        'Returns the integer at the end of a string
        Dim i As Integer, achar As String, numstr As String
        If intStr = vbNullString Then
            intVal = 0
        Else
            numstr = ""
            i = Len(intStr)
            'Find last numeric character
            achar = Mid(intStr, i, 1)
            Do While Not IsNumeric(achar) And i > 0
                i = i - 1
                If i > 0 Then
                    achar = Mid(intStr, i, 1)
                End If
            Loop
            Do While i > 0 And IsNumeric(achar)
                numstr = Mid(intStr, i, 1) + numstr  'placed before existing string
                i = i - 1
                If i > 0 Then
                    achar = Mid(intStr, i, 1)
                End If
            Loop
            If numstr = "" Then
                intVal = 0
            Else
                intVal = CInt(numstr)
            End If
        End If
    End Function
End Module
