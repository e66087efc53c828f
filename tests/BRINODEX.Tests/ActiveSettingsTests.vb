Imports BRINODEX

''' <summary>
''' The Settings... dialog, run in the test process on a MicroStation stand-in session.
''' </summary>
Public Class ActiveSettingsTests
    Implements IClassFixture(Of Ustation)

    ''' <summary>
    ''' The session check must pass before uStnApp is replaced by a new Application, so the dialog
    ''' reads that fresh object's settings and not any left by another test.
    ''' </summary>
    <Fact>
    Public Sub ShowsTheActiveScaleAndAngleAndApplySetsThem()
        Assert.True(ustnInterface.isBentleyProductRunning(False))
        ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application
        ' The angle is held in radians: PI / 2 must show as "90.00", in degrees with two decimals.
        ustnInterface.uStnApp.ActiveSettings.Angle = Math.PI / 2
        Using f As New ActiveSettings
            f.Show()
            Assert.Equal("1.00", f.txtActScale.Text)
            Assert.Equal("90.00", f.txtActAngle.Text)
            f.txtActScale.Text = "2.5"
            f.txtActAngle.Text = "45"
            f.btnApply.PerformClick()
        End Using
        ' Both X and Z are checked because Apply writes the one scale box to every axis.
        Assert.Equal(2.5, ustnInterface.uStnApp.ActiveSettings.Scale.X)
        Assert.Equal(2.5, ustnInterface.uStnApp.ActiveSettings.Scale.Z)
        ' 45 degrees becomes PI / 4 radians, compared to nine places because the conversion is
        ' floating point.
        Assert.Equal(Math.PI / 4, ustnInterface.uStnApp.ActiveSettings.Angle, 9)
    End Sub

    <Fact>
    Public Sub ApplyMakesAScaleAtOrBelowZeroOneAndReducesTheAngle()
        Assert.True(ustnInterface.isBentleyProductRunning(False))
        ustnInterface.uStnApp = New Bentley.Interop.MicroStationDGN.Application
        Using f As New ActiveSettings
            f.Show()
            ' A scale of -3 is reset to "1.00", and an angle of 725 comes back as 725 - 720 = 5.
            f.txtActScale.Text = "-3"
            f.txtActAngle.Text = "725"
            f.btnApply.PerformClick()
            Assert.Equal("1.00", f.txtActScale.Text)
            Assert.Equal("5.00", f.txtActAngle.Text)
            ' IEEERemainder rounds to the nearest turn: 700 becomes -20, not 340.
            f.txtActAngle.Text = "700"
            f.btnApply.PerformClick()
            Assert.Equal("-20.00", f.txtActAngle.Text)
        End Using
        Assert.Equal(1.0, ustnInterface.uStnApp.ActiveSettings.Scale.X)
        ' The last Apply left -20 degrees, which is -PI / 9 radians.
        Assert.Equal(-Math.PI / 9, ustnInterface.uStnApp.ActiveSettings.Angle, 9)
    End Sub

End Class
