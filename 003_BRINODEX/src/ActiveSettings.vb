''' <summary>
''' Dialog that shows and edits the active scale and active angle through ustnInterface. On load it
''' hides the unused scale fields, reads both values with GetScales and shows them to two decimals,
''' the angle through RADDEG. Apply checks each box, falls back to the last good value, corrects the
''' range, and then sends the value with SetScale or SetAngle. The angle is stored through DEGRAD.
''' </summary>
Public Class ActiveSettings
    Inherits System.Windows.Forms.Form

    Dim actScale As Double
    Dim actAngle As Double
    Dim lsScale As Double
    Dim modelScale As Double

    Private Sub btnApply_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnApply.Click

        Dim vAng, vScale As Double

        'Set Active Scale
        Try
            ' Text that CDbl cannot convert reverts to the last value read or applied.
            txtActScale.Text = CDbl(txtActScale.Text).ToString("0.00")
        Catch
            txtActScale.Text = actScale.ToString("0.00")
        End Try
        vScale = CDbl(txtActScale.Text)
        ' Zero or negative scales are replaced by 1.
        If vScale <= 0 Then
            vScale = 1
            txtActScale.Text = "1.00"
        End If
        Call ustnInterface.SetScale(vScale)
        actScale = vScale

        'Set Active Angle
        Try
            txtActAngle.Text = CDbl(txtActAngle.Text).ToString("0.00")
        Catch
            txtActAngle.Text = RADDEG(actAngle).ToString("0.00")
        End Try
        vAng = CDbl(txtActAngle.Text)
        ' Beyond a full turn, IEEERemainder folds the angle into -180 to 180, so 400 becomes 40
        ' and 540 becomes -180. Angles within ±360 are kept as typed.
        If Math.Abs(vAng) > 360 Then
            vAng = Math.IEEERemainder(vAng, 360)
            txtActAngle.Text = vAng.ToString("0.00")
        End If
        Call ustnInterface.SetAngle(DEGRAD(vAng))
        actAngle = DEGRAD(vAng)

    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    Private Sub ActiveSettings_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load

        If AlwaysOnTop = True Then Me.TopMost = True
        WindowPos.TopForm = Me 'Ensure can set active settings.
        Me.Height = 104
        'Remove inactive settings:
        lblLSScale.Visible = False
        txtLSScale.Visible = False
        lblModelScale.Visible = False
        txtModelScale.Visible = False
        'Retrieve active settings:
        Call ustnInterface.GetScales(actScale, actAngle)
        'Display Active settings in text boxes:
        txtActScale.Text = actScale.ToString("0.00")
        txtActAngle.Text = RADDEG(actAngle).ToString("0.00")

    End Sub
End Class
