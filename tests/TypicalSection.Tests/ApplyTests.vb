Imports TypicalSection

''' <summary>
''' The checks btnApply makes before it asks for the point, the Ramp remapping, the older file
''' layout and the distance boxes.
''' </summary>
Public Class ApplyTests
    Implements IClassFixture(Of Host)

    ''' <summary>
    ''' Apply sends this prompt only after every check has passed. Its absence from the output shows
    ''' that a check stopped the click.
    ''' </summary>
    Private Const Prompt As String = "ustn message: Locate the Profile Grade point for the section"

    ''' <summary>Clicks Apply, answering a reset to the point prompt; returns the messages shown.</summary>
    Private Shared Function Apply(ByVal f As frmMain, ByRef output As String) As List(Of String)
        Using m As New MsgCatcher()
            ' Answering the point prompt with reset lets an Apply that passed its checks end
            ' without drawing. The messages caught during the click are returned.
            output = Host.Run(Sub() f.btnApply.PerformClick(), "reset" & vbLf)
            Return m.Texts
        End Using
    End Function

    ''' <summary>
    ''' This shows the form through Host.Run and drops the output the start-up writes.
    ''' </summary>
    Private Shared Function Started() As frmMain
        Dim f As New frmMain()
        Host.Run(Sub() f.Show())
        Return f
    End Function

    <Fact>
    Public Sub VerticalFactorMustBeAboveZero()
        Dim output As String = Nothing
        Using f As frmMain = Started()
            ' Zero fails because the factor must be strictly greater than zero.
            f.txtVF.Value = 0
            Assert.Equal({"You must enter a Vertical Factor value greater than zero."}, Apply(f, output))
            Assert.DoesNotContain(Prompt, output)
        End Using
    End Sub

    <Fact>
    Public Sub MedianMinimumsDependOnTheMedianType()
        Dim output As String = Nothing
        Using f As frmMain = Started()
            f.rbnMedBarrier.Checked = True
            f.txtLM.Value = 1.5 : f.txtRM.Value = 2
            ' Barrier median: 1.5 + 2 = 3.5 feet, which is below the 4-foot minimum.
            Assert.Equal({"A barrier median must total at least 4 feet."}, Apply(f, output))
            f.rbnMedMountable.Checked = True
            f.txtLM.Value = 2 : f.txtRM.Value = 2
            ' Mountable median: 2 + 2 = 4 feet, which is below 4.66.
            Assert.Equal({"A mountable median must total at least 4.66 feet."}, Apply(f, output))
            f.rbnMedPaved.Checked = True
            f.txtLM.Value = 0 : f.txtRM.Value = 0
            ' Paved median: 0 + 0 = 0 feet, which fails because the total must be more than 0.
            Assert.Equal({"A paved median must total more than 0 feet."}, Apply(f, output))
            f.rbnMedDepressed.Checked = True
            f.txtLM.Value = 10 : f.txtRM.Value = 10
            ' Depressed median: 10 + 10 = 20 feet, which is below 24.
            Assert.Equal({"A depressed median must total at least 24 feet."}, Apply(f, output))
            Assert.DoesNotContain(Prompt, output)
            ' an overlay keeps the depressed median it has
            f.rbnOverlay.Checked = True
            ' The same 20-foot depressed median now passes. No message is shown and the point
            ' prompt is sent.
            Assert.Empty(Apply(f, output))
            Assert.Contains(Prompt, output)
        End Using
    End Sub

    <Fact>
    Public Sub WideningNeedsTheExistingNarrowerOnAtLeastOneSide()
        Dim output As String = Nothing
        Using f As frmMain = Started()
            f.rbnWidening.Checked = True
            f.txtLE.Value = 24 : f.txtRE.Value = 20
            ' Left existing width 24 exceeds the left proposed total of 22 (start values LS 10 +
            ' LI 12), so the left check fails first.
            Assert.Equal({"The existing left pavement width must be less than the total width of the left proposed pavement width"}, Apply(f, output))
            f.txtLE.Value = 22 : f.txtRE.Value = 22
            ' With 22 existing on both sides, neither side is widened, so this message is shown.
            Assert.Equal({"You must either widen the right of the left side of the pavement"}, Apply(f, output))
            f.txtT2.Value = 0 : f.txtRE.Value = 20
            ' Right existing 20 is now narrower than 22, so the width checks pass. The zero in T2
            ' then fails as the widening top thickness.
            Assert.Equal({"You must enter a value for the Widening Top Thickness."}, Apply(f, output))
            f.txtT2.Value = 1.5
            Assert.Empty(Apply(f, output))
            Assert.Contains(Prompt, output)
        End Using
    End Sub

    <Fact>
    Public Sub SafetyEdgeNeedsFiveInchesOfPavement()
        Dim output As String = Nothing
        Using f As frmMain = Started()
            f.chkSafetyEdge.Checked = True
            f.txtT4.Value = 1 : f.txtT3.Value = 1 : f.txtT2.Value = 1
            ' The three lifts total 1 + 1 + 1 = 3 inches, which is below the 5 needed for a safety
            ' edge.
            Assert.Equal({"The Top Lift, Lift 2, and Lift 3 must add up to 5 inches of Thickenss when using a Safety Edge."}, Apply(f, output))
            f.rbnConcrete.Checked = True
            f.txtT4.Value = 4
            ' Concrete is checked on T4 alone, and 4 inches is below the 5-inch minimum.
            Assert.Equal({"You must enter a value of at least 5 inches for the Thickness of the Concrete when using the a Safety Edge."}, Apply(f, output))
            ' an overlay has no safety edge, whatever the box says
            f.rbnOverlay.Checked = True
            Assert.Empty(Apply(f, output))
            ' Apply passes and bSafetyEdge is false even though the check box is still ticked.
            Assert.False(bSafetyEdge)
        End Using
    End Sub

    <Fact>
    Public Sub RampMovesTheShouldersAndLanesOutOfTheMedianGroup()
        Dim output As String = Nothing
        Using f As frmMain = Started()
            f.rbnMedRamp.Checked = True
            f.txtLIS.Value = 6 : f.txtLM.Value = 8 : f.txtRM.Value = 9 : f.txtRIS.Value = 4
            Assert.Empty(Apply(f, output))
            ' Under Ramp, LIS 6 goes to wls and LM 8 goes to wli, and the other left widths are
            ' zeroed.
            Assert.Equal({6.0, 0, 8, 0, 0}, {wls, wlo, wli, wlm, wlis})
            ' On the right, RIS 4 goes to wrs and RM 9 goes to wri, and the others are zeroed.
            Assert.Equal({4.0, 0, 9, 0, 0}, {wrs, wro, wri, wrm, wris})
            Assert.Equal("Ramp", medType)
        End Using
    End Sub

    <Fact>
    Public Sub AVersion1FileHasNoMedianSlopeLines()
        Dim file As String = Path.GetTempFileName()
        IO.File.WriteAllLines(file, {"Concrete", "9", "0", "0", "0", "6", "4", "Paved", "3", "-1.5", "10", "4",
                                     "8", "0", "12", "0", "2", "3", "0", "12", "0", "8", "None", "0", "0", "0", "0", "0", "Barrier", "5"})
        Using f As frmMain = Started(), m As New MsgCatcher()
            ' loadFile is private, so it is called through reflection. Catching no messages shows
            ' the older layout is read without complaint.
            Host.CallPrivate(f, GetType(frmMain), "loadFile", file)
            Assert.Empty(m.Texts)
            Assert.True(f.rbnConcrete.Checked And f.rbnMedPaved.Checked And f.rbnRtCBarrier.Checked)
            Assert.Equal({9.0, 3, -1.5, 10, 4}, {f.txtT4.Value, f.txtVF.Value, f.txtCS.Value, f.txtZOutside.Value, f.txtZSOutside.Value})
            Assert.Equal({12.0, 6}, {f.txtZMedian.Value, f.txtZSMedian.Value})
            Assert.Equal({8.0, 12, 2, 3, 5}, {f.txtLS.Value, f.txtLI.Value, f.txtLM.Value, f.txtRM.Value, f.txtWSR.Value})
        End Using
        IO.File.Delete(file)
    End Sub

    <Fact>
    Public Sub DistanceBoxTakesDigitsOneDecimalPointAndALeadingMinus()
        Using c As New ctlDistance()
            c.Precision = 2
            ' The inner text box is private. Reflection reaches it and its KeyPress handler, so
            ' each character can be tried without a real key press.
            Dim box As TextBox = CType(GetType(ctlDistance).GetField("_txtDistance", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(c), TextBox)
            Dim rejected = Function(ch As Char) As Boolean
                               Dim e As New KeyPressEventArgs(ch)
                               Host.CallPrivate(c, GetType(ctlDistance), "txtDistance_KeyPress", box, e)
                               ' Handled set to True means the handler rejected the character.
                               Return e.Handled
                           End Function
            box.Text = "12.5"
            ' With the caret after "12.5", a digit is accepted. A letter, a second decimal point,
            ' and a minus sign not at the start are rejected.
            box.SelectionStart = 4
            Assert.False(rejected("7"c))
            Assert.True(rejected("a"c))
            Assert.True(rejected("."c))
            Assert.True(rejected("-"c))
            box.SelectionStart = 0
            ' With the caret at the start, a minus sign is accepted.
            Assert.False(rejected("-"c))
            c.TextStr = "3.456"
            ' Precision 2 rounds 3.456 to 3.46 in the text.
            Assert.Equal("3.46", c.TextStr)
            c.TextStr = "abc"
            ' Text that does not parse as a number gives a Value of 0.
            Assert.Equal(0, c.Value)
        End Using
    End Sub

End Class
