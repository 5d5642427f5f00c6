Imports System.Reflection

' «Журнал»: журнал событий панели на экране, в файле и в буфере обмена.
Public Class JournalTests

    <Fact>
    Public Sub TheJournalIsShownSavedAndCopied()
        Using panel As New Panel()
            Dim journal = panel.Find(Of RichTextBox)("winJournEvent")
            panel.Press("btnReading")
            Assert.Contains("15.12.2026 03:12:45  Тревога, зона 2, извещатель Дымовой №3", journal.Text)

            ' The box is cleared first, so text found after refresh can only have come from a
            ' fresh read of the journal.
            journal.Clear()
            panel.Press("btnRefreshJrnEvnt")
            Assert.Contains("14.12.2026 18:40:11  Постановка на охрану, зона 1, брелок №1", journal.Text)
            Assert.True(panel.Find(Of Button)("btnSaveJrnEvnt").Enabled)

            ' The folder sits under Root, so Dispose removes the saved file along with everything
            ' else.
            Dim folder As String = Directory.CreateDirectory(Path.Combine(panel.Root, "out")).FullName
            panel.Form.SaveFileDialog1.InitialDirectory = folder
            panel.Form.SaveFileDialog1.FileName = "saved.txt"
            ' The callback is offered every open form on each tick, so it skips anything that is
            ' not the save dialog and clicks its Save button.
            panel.Press("btnSaveJrnEvnt", Sub(f)
                                              If f.GetType().Name <> "DialogForm" Then Return
                                              f.Controls.OfType(Of Button).First(Function(b) b.Text = "Save").PerformClick()
                                          End Sub)
            ' The saved file is expected in code page 1251 and must match the shown journal
            ' exactly.
            Assert.Equal(journal.Text, File.ReadAllText(Path.Combine(folder, "saved.txt"), Text.Encoding.GetEncoding(1251)))

            ' щелчок по журналу выделяет событие, «Копировать» кладёт его в буфер обмена
            journal.Select(journal.Text.IndexOf("Тревога"), 0)
            ' OnClick is protected, so reflection fires it; the form's handler should then widen
            ' the selection from the caret to the whole event line.
            GetType(Control).GetMethod("OnClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(journal, {EventArgs.Empty})
            Assert.Equal("15.12.2026 03:12:45  Тревога, зона 2, извещатель Дымовой №3", journal.SelectedText)
            ' The first context menu item is the copy command.
            CType(journal.ContextMenuStrip.Items(0), ToolStripMenuItem).PerformClick()
            Assert.Equal(journal.SelectedText, Clipboard.GetText())
        End Using
    End Sub

    <Fact>
    Public Sub WithNoPanelOrNoJournalTheUserIsTold()
        ' When not connected, the device path points to a subfolder that does not exist.
        Using panel As New Panel(connected:=False)
            Assert.Equal({"Внимание! Прибор не подключён! Перед началом работы с прибором, подключите его."}, panel.Press("btnRefreshJrnEvnt"))
            Assert.False(panel.Find(Of Button)("btnSaveJrnEvnt").Enabled)
        End Using
        Using panel As New Panel()
            ' Only the journal file is removed, so the device still counts as connected.
            File.Delete(Path.Combine(panel.Root, "CFG", "JOURNAL.TXT"))
            Assert.Equal({"Внимание! В приборе нет журнала событий!"}, panel.Press("btnRefreshJrnEvnt"))
            Assert.Equal("", panel.Find(Of RichTextBox)("winJournEvent").Text)
        End Using
    End Sub

End Class
