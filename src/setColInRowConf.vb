''' <summary>
''' Dialog for three column-per-row counts, which closes with OK or resets the counts to fixed
''' defaults.
''' </summary>
Public Class setColInRowConf

    Private Const numFieldMain As Integer = 7
    Private Const numFieldKeyOfZone As Integer = 19
    Private Const numFieldChainKeyOfZone As Integer = 19

    Private Sub btnOkSetting_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOkSetting.Click
        Me.DialogResult = Windows.Forms.DialogResult.OK
        Me.Close()
    End Sub

    Private Sub btnReset_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnReset.Click

        ' Reset sets the main count back to 7 and both zone-key counts back to 19.
        Me.numColInRow_.Value = numFieldMain
        Me.numColInRowKZ.Value = numFieldKeyOfZone
        Me.numColInRowKCZ.Value = numFieldChainKeyOfZone

    End Sub
End Class
