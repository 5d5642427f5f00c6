' "Записать": проверка версии, запись CFG\LOAD.TXT, ожидание перезапуска панели и чтение CFG\SAVE.TXT.
Public Class WriteTests

    ''' <summary>
    ''' A write ends by reading the configuration back, so it expects the same single message as
    ''' reading.
    ''' </summary>
    Private Shared ReadOnly Read As String = " Конфигурация успешно прочитана из прибора! "

    <Fact>
    Public Sub AnEditedPhoneAndTemperatureComeBackFromThePanel()
        Using panel As New Panel()
            panel.Press("btnReading")
            Assert.True(panel.Find(Of Button)("btnRecording").Enabled)
            Dim table = panel.Find(Of DataGridView)("tableTel_GrpEvents")
            ' These edits are made straight in the grid and TrackBar, without pressing btnChange.
            table(2, 1).Value = "+79125550000"
            panel.Find(Of TrackBar)("tbZone1TmprCtrlMax").Value = 33

            ' APanelThatNeverAnswersIsReported skips this call and ends with the not-saved
            ' warning.
            panel.StartStandIn()
            Assert.Equal({Read}, panel.Press("btnRecording"))

            ' In SAVE.TXT the edited TEL1 line ends with a comma and CRLF, and the U1 line carries
            ' -10 and 33. TEL9 holds the console number, and ZONE4 is absent. LOAD.TXT is gone
            ' afterwards.
            Dim saved As String = File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251))
            Assert.Contains("TEL1=+79125550000,W,W,W,W,W,W,W,S," & vbCrLf, saved)
            Assert.Contains("U1=1,-10,33" & vbCrLf, saved)
            Assert.Contains("TEL9=+79120000099,Z,Z,Z,Z,Z,Z,Z,Z,", saved)
            Assert.Contains("ZONE2=Кухня", saved)
            Assert.DoesNotContain("ZONE4", saved)
            Assert.Contains("TM2=112233445566,0006", saved)
            Assert.False(File.Exists(Path.Combine(panel.Root, "CFG", "LOAD.TXT")))

            ' прочитанное после перезапуска - то же, что было на экране
            Assert.Equal("+79125550000", table(2, 1).Value)
            ' The unedited row index 2 keeps its number and its column 11 flag after the
            ' read-back.
            Assert.Equal("+79120000003", table(2, 2).Value)
            Assert.True(CBool(table(11, 2).Value))
            Assert.Equal("+79120000099", panel.Find(Of TextBox)("telForPult1").Text)
            Assert.Equal("33", panel.Find(Of TextBox)("limMaxTemp1").Text)
            Assert.Contains("Зона №2 (Кухня)", panel.Find(Of RichTextBox)("wndSAVEtxt").Text)
        End Using
    End Sub

    <Fact>
    Public Sub APanelOfAnotherVersionIsNotWritten()
        Using panel As New Panel()
            panel.Press("btnReading")
            ' HREV is changed only after the read, so the write must check the file again. It
            ' refuses with one message, creates no LOAD.TXT and leaves SAVE.TXT.
            panel.WriteSaveTxt(File.ReadAllText(panel.SaveTxt, Text.Encoding.GetEncoding(1251)).Replace("HREV=2", "HREV=1"))
            Dim messages = panel.Press("btnRecording")
            Assert.StartsWith("Версия платы прибора 1.1 не поддерживается", Assert.Single(messages))
            Assert.False(File.Exists(Path.Combine(panel.Root, "CFG", "LOAD.TXT")))
            Assert.True(File.Exists(panel.SaveTxt))
        End Using
    End Sub

    <Fact>
    Public Sub APanelThatNeverAnswersIsReported()
        Using panel As New Panel()
            panel.Press("btnReading")
            panel.Find(Of DataGridView)("tableTel_GrpEvents")(2, 0).Value = "+79125550000"
            ' без заменителя панели SAVE.TXT не появится; ожидание ускорено
            Dim messages = panel.Press("btnRecording", Sub(f) If TypeOf f Is ConfigVectorGSM.WaitRestartDevice Then CType(f, ConfigVectorGSM.WaitRestartDevice).Timer1.Interval = 10)
            Assert.StartsWith("Внимание! Прибор не сохранил новую конфигурацию.", Assert.Single(messages))
            Assert.True(File.Exists(Path.Combine(panel.Root, "CFG", "LOAD.TXT")))
            Assert.Equal("+79125550000", panel.Find(Of DataGridView)("tableTel_GrpEvents")(2, 0).Value)
        End Using
    End Sub

End Class
