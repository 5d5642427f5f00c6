' Панель инструментов и текст конфигурации: выход, о программе, столбцы в строке, копировать.
Public Class ToolbarTests

    Private Shared Function LineCount(ByVal panel As Panel) As Integer
        ' Lines are counted by splitting on LF, since RichTextBox.Text breaks lines with "\n"
        ' alone.
        Return panel.Find(Of RichTextBox)("wndSAVEtxt").Text.Split(ChrW(10)).Length
    End Function

    <Fact>
    Public Sub FewerColumnsPerRowGiveMoreLines()
        Using panel As New Panel()
            panel.Press("btnReading")
            Dim before As Integer = LineCount(panel)
            Dim shown As Decimal() = Nothing
            ' The handler acts only on a setColInRowConf form. It records the three counts shown,
            ' sets each to 1 and confirms with OK.
            Panel.Answer(Sub() panel.Form.setWindConf.PerformClick(),
                         Sub(f)
                             Dim setting = TryCast(f, ConfigVectorGSM.setColInRowConf)
                             If setting Is Nothing Then Return
                             shown = {setting.numColInRow_.Value, setting.numColInRowKZ.Value, setting.numColInRowKCZ.Value}
                             setting.numColInRow_.Value = 1
                             setting.numColInRowKZ.Value = 1
                             setting.numColInRowKCZ.Value = 1
                             setting.btnOkSetting.PerformClick()
                         End Sub)
            ' The dialog opens with 7, 19 and 19 columns per row.
            Assert.Equal({7D, 19D, 19D}, shown)
            Dim after As Integer = LineCount(panel)
            Assert.True(after > before, before & " -> " & after)
            ' With one column per row, the second detector moves to its own line.
            Assert.Matches("Извещатели: ИК №1\s*\n\s+СМК №2", panel.Find(Of RichTextBox)("wndSAVEtxt").Text)

            Panel.Answer(Sub() panel.Form.setWindConf.PerformClick(),
                         Sub(f)
                             Dim setting = TryCast(f, ConfigVectorGSM.setColInRowConf)
                             If setting Is Nothing Then Return
                             shown = {setting.numColInRow_.Value, setting.numColInRowKZ.Value, setting.numColInRowKCZ.Value}
                             setting.numColInRow_.Value = 30
                             ' Closing without OK discards 30. The dialog reopens with 1, 1, 1 and
                             ' the line count stays the same.
                             setting.Close()
                         End Sub)
            Assert.Equal({1D, 1D, 1D}, shown)
            Assert.Equal(after, LineCount(panel))

            Dim conf = panel.Find(Of RichTextBox)("wndSAVEtxt")
            ' The first 25 characters are exactly "Номер частотной литеры: 3", and the copy menu
            ' item puts only the selection on the clipboard.
            conf.Select(0, 25)
            panel.Form.ToolStripMenuItem1.PerformClick()
            Assert.Equal("Номер частотной литеры: 3", Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub AboutNamesTheProgramAndExitCloses()
        Using panel As New Panel()
            ' About yields one message with the program name and version, and exit hides the form.
            Dim messages = Panel.Answer(Sub() panel.Form.AboutPRO.PerformClick())
            Assert.Equal({"ConfigVectorGSM, версия 1.0.0.0"}, messages)
            panel.Form.exitPRO.PerformClick()
            Assert.False(panel.Form.Visible)
        End Using
    End Sub

End Class
