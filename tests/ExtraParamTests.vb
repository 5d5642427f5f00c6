' Дополнительные параметры на «Параметры»: изменить, применить, отменить, исходные значения.
Public Class ExtraParamTests

    ''' <summary>
    ''' These are the edit fields that the change button enables and a successful OK disables again,
    ''' and the first test checks both states against this list.
    ''' </summary>
    Private Shared ReadOnly Controls As String() = {"nud_NimDev", "isVetta50GSM", "telForPult1", "telForPult2", "yesInputRing", "valuePassword", "valueRepeatPasswd", "valueRepeatRings", "uSSD"}

    ''' <summary>
    ''' The edit button is pressed before typing, so every field filled here can be written. The
    ''' password and its repeat come in separately so that a test can make them differ.
    ''' </summary>
    Private Shared Sub Change(ByVal panel As Panel, ByVal password As String, ByVal repeat As String)
        panel.Press("chgExtraParmDev")
        panel.Find(Of NumericUpDown)("nud_NimDev").Value = 12
        panel.Find(Of TextBox)("telForPult2").Text = "+79120000098"
        panel.Find(Of MaskedTextBox)("valuePassword").Text = password
        panel.Find(Of MaskedTextBox)("valueRepeatPasswd").Text = repeat
        ' Index 0 of the repeat-rings list comes out as POVTOR=3 in the saved file.
        panel.Find(Of ListBox)("valueRepeatRings").SelectedIndex = 0
        panel.Find(Of TextBox)("uSSD").Text = "*102#"
    End Sub

    <Fact>
    Public Sub AppliedValuesAreWrittenToThePanel()
        Using panel As New Panel()
            panel.Press("btnReading")
            Change(panel, "54321", "54321")
            Assert.All(Controls, Sub(c) Assert.True(panel.Find(Of Control)(c).Enabled))
            ' Press returns the texts of any message boxes it closed, so an empty list means OK
            ' raised no warning.
            Assert.Empty(panel.Press("okExtraParmDev"))
            Assert.All(Controls.Concat({"okExtraParmDev", "cancelExtraParmDev"}), Sub(c) Assert.False(panel.Find(Of Control)(c).Enabled))

            panel.StartStandIn()
            panel.Press("btnRecording")
            Dim saved As String = File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251))
            Assert.Contains("PRIBOR=12" & vbCrLf & "UPRAV=1" & vbCrLf & "PAROL=54321" & vbCrLf & "POVTOR=3" & vbCrLf & "USSD=*102#" & vbCrLf, saved)
            ' TEL8 keeps the first console number as read from the device, and TEL9 holds the one
            ' typed into telForPult2.
            Assert.Contains("TEL8=+79120000099,Z,Z,Z,Z,Z,Z,Z,Z," & vbCrLf & "TEL9=+79120000098,Z,Z,Z,Z,Z,Z,Z,Z,", saved)
            Assert.Equal("+79120000098", panel.Find(Of TextBox)("telForPult2").Text)
            Assert.Equal(12D, panel.Find(Of NumericUpDown)("nud_NimDev").Value)
        End Using
    End Sub

    <Fact>
    Public Sub AMismatchedPasswordOrCancelStoresNothing()
        Using panel As New Panel()
            panel.Press("btnReading")
            Change(panel, "54321", "54322")
            ' A mismatch produces exactly this one warning and leaves OK enabled, so the user can
            ' correct the repeat.
            Assert.Equal({"Внимание! Пароль и его повтор не совпадают!"}, panel.Press("okExtraParmDev"))
            Assert.True(panel.Find(Of Button)("okExtraParmDev").Enabled)

            ' Cancel drops the edits and disables OK, and the assertions that follow expect the
            ' values as they were read from the device.
            panel.Press("cancelExtraParmDev")
            Assert.False(panel.Find(Of Button)("okExtraParmDev").Enabled)
            Assert.Equal(7D, panel.Find(Of NumericUpDown)("nud_NimDev").Value)
            Assert.Equal("12345", panel.Find(Of MaskedTextBox)("valueRepeatPasswd").Text)
            Assert.Equal("2", panel.Find(Of ListBox)("valueRepeatRings").SelectedItem)
            Assert.Equal("*100#", panel.Find(Of TextBox)("uSSD").Text)
            Assert.Equal("+79120000099", panel.Find(Of TextBox)("telForPult1").Text)
            Assert.Equal("", panel.Find(Of TextBox)("telForPult2").Text)

            ' Defaults reset the fields to empty, unchecked or unselected values, with a
            ' SelectedIndex of -1 and a device number of 1.
            panel.Press("defaultExtraParmDev")
            Assert.Equal(1D, panel.Find(Of NumericUpDown)("nud_NimDev").Value)
            Assert.False(panel.Find(Of CheckBox)("isVetta50GSM").Checked)
            Assert.Equal("", panel.Find(Of TextBox)("telForPult1").Text)
            Assert.Equal(-1, panel.Find(Of ListBox)("valueRepeatRings").SelectedIndex)
        End Using
    End Sub

End Class
