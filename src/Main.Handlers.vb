Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ' Порядок телефонов до начала перемещения
    Private orderBeforeMove As List(Of DataGridViewRow)

    ' Номера строк таблицы телефонов по порядку с 1
    Private Sub renumberTel()
        ' Column 1 holds the row's sequence number; it is rewritten 1..RowCount after every add,
        ' delete, move and cancel. For example, deleting the second of three rows leaves the
        ' remaining two numbered 1 and 2.
        For i As Integer = 1 To tableTel_GrpEvents.RowCount
            tableTel_GrpEvents(1, i - 1).Value = i
        Next
    End Sub

    ''' <summary>
    ''' Each click unlocks the grid and columns 2 to 12 for editing, then appends at most one blank
    ''' row.
    ''' </summary>
    Private Sub btnChgTelDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChgTelDev.Click
        ' Редактируются номер, группы, обязательная доставка и зона
        tableTel_GrpEvents.ReadOnly = False
        For col As Integer = 2 To 12
            tableTel_GrpEvents.Columns(col).ReadOnly = False
        Next
        ' Новый телефон - пока не заняты все 10 мест (вместе с номерами пульта)
        Dim pult As Integer = 0
        ' Each pult field that holds text takes one of the ten TEL places. For example, 8 rows and
        ' 2 pult numbers give 8 + 2 = 10, so no row is added, while 7 rows and 2 pult numbers give
        ' 9, so one is.
        If telForPult1.Text.Length > 0 Then pult += 1
        If telForPult2.Text.Length > 0 Then pult += 1
        If tableTel_GrpEvents.RowCount + pult < 10 Then
            Dim i As Integer = tableTel_GrpEvents.Rows.Add()
            ' "-" is how the grid shows a free number, because Show_TelCall turns the stored "*"
            ' into "-". Groups 1 to 8 go in columns 3 to 10, delivery in column 11 and the zone in
            ' column 12.
            tableTel_GrpEvents(2, i).Value = "-"
            For col As Integer = 3 To 10
                tableTel_GrpEvents(col, i).Value = "-"
            Next
            tableTel_GrpEvents(11, i).Value = False
            tableTel_GrpEvents(12, i).Value = "-"
            renumberTel()
        End If
    End Sub

    Private Sub btnDelTelDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelTelDev.Click
        ' Only the first selected row is removed. With nothing selected the handler returns and
        ' the table is unchanged.
        If tableTel_GrpEvents.SelectedRows.Count = 0 Then Return
        tableTel_GrpEvents.Rows.Remove(tableTel_GrpEvents.SelectedRows(0))
        renumberTel()
    End Sub

    Private Sub btnDelAllTelDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAllTelDev.Click
        ' Only the grid is emptied; this handler does not touch configDateDevice.sectionGSM.TEL.
        tableTel_GrpEvents.Rows.Clear()
    End Sub

    Private Sub setMoveMode(ByVal isMove As Boolean)
        ' At any time exactly one of the two groups is enabled: the start-move button, or the up,
        ' down, OK and cancel buttons.
        moveRecTelCall.Enabled = Not isMove
        upRecTel.Enabled = isMove
        downRecTel.Enabled = isMove
        okMoveRecTelCall.Enabled = isMove
        cancelMoveRecTelCall.Enabled = isMove
    End Sub

    Private Sub moveRecTelCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveRecTelCall.Click
        ' The snapshot holds the row objects themselves in their current order.
        ' cancelMoveRecTelCall_Click re-adds them in this order.
        orderBeforeMove = tableTel_GrpEvents.Rows.Cast(Of DataGridViewRow).ToList()
        setMoveMode(True)
    End Sub

    ' Сдвигает выбранный телефон на shift строк со всеми ячейками
    Private Sub moveTel(ByVal shift As Integer)
        If tableTel_GrpEvents.SelectedRows.Count = 0 Then Return
        Dim row As DataGridViewRow = tableTel_GrpEvents.SelectedRows(0)
        ' A move past either end does nothing. For example, the top row moved up gives -1, and the
        ' handler returns.
        Dim i As Integer = row.Index + shift
        If i < 0 Or i >= tableTel_GrpEvents.RowCount Then Return
        ' The row is inserted at its old index plus shift, counted after removal. With A, B, C and
        ' B at index 1, shift +1 gives 2: removal leaves A, C, and insertion gives A, C, B.
        tableTel_GrpEvents.Rows.Remove(row)
        tableTel_GrpEvents.Rows.Insert(i, row)
        renumberTel()
        ' The moved row is selected again, so repeated clicks keep moving the same row.
        tableTel_GrpEvents.ClearSelection()
        row.Selected = True
    End Sub

    Private Sub upRecTel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles upRecTel.Click
        moveTel(-1)
    End Sub

    Private Sub downRecTel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles downRecTel.Click
        moveTel(1)
    End Sub

    Private Sub okMoveRecTelCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okMoveRecTelCall.Click
        ' OK keeps the current order and only leaves move mode.
        setMoveMode(False)
    End Sub

    Private Sub cancelMoveRecTelCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelMoveRecTelCall.Click
        ' orderBeforeMove is set only by moveRecTelCall_Click, which is also what enables this
        ' button through setMoveMode. This restores the order the rows had before moving.
        tableTel_GrpEvents.Rows.Clear()
        tableTel_GrpEvents.Rows.AddRange(orderBeforeMove.ToArray())
        renumberTel()
        setMoveMode(False)
    End Sub

    Private Sub setExtraParmEditing(ByVal isEdit As Boolean)
        ' These controls are enabled and disabled together. OK and Cancel are enabled only while
        ' editing.
        For Each ctrl As Control In New Control() {nud_NimDev, isVetta50GSM, telForPult1, telForPult2, yesInputRing, _
                                                   valuePassword, valueRepeatPasswd, valueRepeatRings, uSSD}
            ctrl.Enabled = isEdit
        Next
        okExtraParmDev.Enabled = isEdit
        cancelExtraParmDev.Enabled = isEdit
    End Sub

    ' Дополнительные параметры из configDateDevice.sectionGSM на экран (как в Show_TelCall)
    Private Sub showExtraParm()
        ' TEL, PAROL and USSD must not be Nothing here. The callers check only that TEL is set.
        With configDateDevice.sectionGSM
            nud_NimDev.Value = .PRIBOR
            ' Call control is shown only when UPRAV is set and a password exists. Otherwise both
            ' password fields are cleared.
            yesInputRing.Checked = .UPRAV And .PAROL.Length > 0
            valuePassword.Text = If(yesInputRing.Checked, New String(.PAROL), "")
            valueRepeatPasswd.Text = valuePassword.Text
            ' The list index runs opposite to the repeat count: POVTOR 3 gives index 0 and POVTOR
            ' 1 gives index 2. okExtraParmDev_Click applies the inverse, 3 - SelectedIndex.
            valueRepeatRings.SelectedIndex = 3 - .POVTOR
            uSSD.Text = New String(.USSD)
            Dim pult As New List(Of String)
            For i As Integer = 0 To 9
                ' An entry is a pult number when its group 1 is "Z" in either case. Pult numbers
                ' are collected in TEL order 0 to 9.
                If UCase(.TEL(i, 1)) = "Z" Then pult.Add(.TEL(i, 0))
            Next
            ' Two blanks are appended so that pult(0) and pult(1) always exist. Any pult numbers
            ' beyond the second are not shown.
            pult.AddRange({"", ""})
            telForPult1.Text = pult(0)
            telForPult2.Text = pult(1)
            isVetta50GSM.Checked = pult(0) <> ""
        End With
    End Sub

    Private Sub chgExtraParmDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles chgExtraParmDev.Click
        setExtraParmEditing(True)
    End Sub

    Private Sub okExtraParmDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okExtraParmDev.Click
        ' On a mismatch nothing is saved and the controls stay in edit mode.
        If valuePassword.Text <> valueRepeatPasswd.Text Then
            MsgBox("Внимание! Пароль и его повтор не совпадают!", MsgBoxStyle.Exclamation, "")
            Return
        End If
        ' До чтения конфигурации хранить параметры негде: их даст чтение
        If configDateDevice.sectionGSM.TEL Is Nothing Then
            ' The dialog leaves edit mode without storing anything.
            setExtraParmEditing(False)
            Return
        End If
        With configDateDevice.sectionGSM
            .PRIBOR = CInt(nud_NimDev.Value)
            .UPRAV = yesInputRing.Checked
            .PAROL = Trim(valuePassword.Text).ToCharArray()
            ' This is the inverse of the mapping in showExtraParm. After defaults the
            ' SelectedIndex is -1, which gives 3 - (-1) = 4.
            .POVTOR = 3 - valueRepeatRings.SelectedIndex
            .USSD = Trim(uSSD.Text).ToCharArray()
            ' Номера пульта - телефоны со всеми группами "Z": старые места, затем свободные с конца
            Dim pult As New List(Of String)
            ' Pult numbers are taken only while the checkbox is checked and the trimmed text is
            ' not blank, first from field 1 and then from field 2.
            For Each tel As TextBox In New TextBox() {telForPult1, telForPult2}
                If isVetta50GSM.Checked And Trim(tel.Text) <> "" Then pult.Add(Trim(tel.Text))
            Next
            ' First every existing pult entry is freed. TEL(i, 9) and z0_9(i) keep their old
            ' values at this step.
            For i As Integer = 0 To 9
                If UCase(.TEL(i, 1)) = "Z" Then
                    .TEL(i, 0) = "*"
                    For j As Integer = 1 To 8 : .TEL(i, j) = "-" : Next
                End If
            Next
            ' Free places are filled from index 9 downward, so the places freed above are reused.
            ' For example, with entries 0 to 7 taken, pult 1 goes to 9 and pult 2 goes to 8. When
            ' no free place is left, any remaining pult numbers are not stored.
            For i As Integer = 9 To 0 Step -1
                If pult.Count > 0 AndAlso .TEL(i, 0) = "*" Then
                    .TEL(i, 0) = pult(0)
                    For j As Integer = 1 To 8 : .TEL(i, j) = "Z" : Next
                    ' Pult entries never carry the "#" for obligatory delivery.
                    .TEL(i, 9) = ""
                    pult.RemoveAt(0)
                End If
            Next
        End With
        setExtraParmEditing(False)
    End Sub

    Private Sub cancelExtraParmDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelExtraParmDev.Click
        ' Before the configuration is read there is nothing to restore, so the edited values stay
        ' on screen.
        If configDateDevice.sectionGSM.TEL IsNot Nothing Then showExtraParm()
        setExtraParmEditing(False)
    End Sub

    Private Sub defaultExtraParmDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles defaultExtraParmDev.Click
        ' Defaults change only the screen. sectionGSM changes only through OK, and SelectedIndex
        ' -1 leaves the repeat count unselected.
        nud_NimDev.Value = 1
        isVetta50GSM.Checked = False
        telForPult1.Text = ""
        telForPult2.Text = ""
        yesInputRing.Checked = False
        valuePassword.Text = ""
        valueRepeatPasswd.Text = ""
        valueRepeatRings.SelectedIndex = -1
        uSSD.Text = ""
    End Sub

    ' Зона (1..3), к которой привязана термостабилизация
    Private thermostabilizationZone As Integer = 1

    Private Sub setTemprEditing(ByVal isEdit As Boolean)
        ' Disabling the group box also disables every control inside it.
        gbZonaTemprCtrl.Enabled = isEdit
        btnOk.Enabled = isEdit
        btnCancel.Enabled = isEdit
    End Sub

    Private Sub btnChange_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChange.Click
        setTemprEditing(True)
    End Sub

    Private Sub btnOk_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOk.Click
        ' The TrackBar values are copied into u1 to u3. Show_CtrlTemp then reads them back, so the
        ' limit labels match the sliders.
        With configDateDevice.sectionGSM
            .u1.enabledParam = isThermosensor1.Checked
            .u1.thermMin = tbZone1TmprCtrlMin.Value
            .u1.thermMax = tbZone1TmprCtrlMax.Value
            .u2.enabledParam = isThermosensor2.Checked
            .u2.thermMin = tbZone2TmprCtrlMin.Value
            .u2.thermMax = tbZone2TmprCtrlMax.Value
            .u3.enabledParam = isThermosensor3.Checked
            .u3.thermMin = tbZone3TmprCtrlMin.Value
            .u3.thermMax = tbZone3TmprCtrlMax.Value
        End With
        Show_CtrlTemp()
        setTemprEditing(False)
    End Sub

    Private Sub btnCancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnCancel.Click
        ' Show_CtrlTemp reloads u1 to u3 from sectionGSM, which discards any slider changes made
        ' on screen.
        Show_CtrlTemp()
        setTemprEditing(False)
    End Sub

    Private Sub btnDefault_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDefault.Click
        ' Like the other default buttons, this changes only the screen until OK is pressed.
        For Each tb As TrackBar In New TrackBar() {tbZone1TmprCtrlMin, tbZone1TmprCtrlMax, tbZone2TmprCtrlMin, tbZone2TmprCtrlMax, tbZone3TmprCtrlMin, tbZone3TmprCtrlMax}
            tb.Value = 0
        Next
        For Each lim As TextBox In New TextBox() {limMinTemp1, limMaxTemp1, limMinTemp2, limMaxTemp2, limMinTemp3, limMaxTemp3}
            lim.Text = "0"
        Next
        isThermosensor1.Checked = False
        isThermosensor2.Checked = False
        isThermosensor3.Checked = False
    End Sub

    Private Sub rbPeggingZone_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles rbPeggingZone1.Click, rbPeggingZone2.Click, rbPeggingZone3.Click
        ' The zone number is the radio button's caption parsed by CInt. For example, caption "2"
        ' gives 2, and a non-numeric caption throws.
        thermostabilizationZone = CInt(CType(sender, RadioButton).Text)
    End Sub

    ' Температура термостабилизации на shift градусов в границах ползунка
    Private Sub shiftThermostabilization(ByVal shift As Integer)
        ' The new value is clamped to the slider's range. For example, with Maximum 30 and Value
        ' 30, shift +1 gives Min(30, 31) = 30, so the value stays at 30.
        tbZoneThermostabilization.Value = Math.Max(tbZoneThermostabilization.Minimum, Math.Min(tbZoneThermostabilization.Maximum, tbZoneThermostabilization.Value + shift))
        thermostabilizationValue1.Text = CStr(tbZoneThermostabilization.Value)
    End Sub

    Private Sub temprUp1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles temprUp1.Click
        shiftThermostabilization(1)
    End Sub

    Private Sub temprDown1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles temprDown1.Click
        shiftThermostabilization(-1)
    End Sub

    ' Формат времени на экране и в файле времени прибора CFG\TIME.TXT
    Private Const timeFormat As String = "dd.MM.yyyy HH:mm:ss"

    Private Sub Main_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Timer3.Interval = 1000
        Timer3.Start()
    End Sub

    Private Sub Timer3_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer3.Tick
        ' This is the PC's local time, in the same format that setTimeDevice_Click writes to the
        ' device.
        lbCurrentTime.Text = Now.ToString(timeFormat)
    End Sub

    Private Sub okSMSTEXT_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles okSMSTEXT.Click
        ' listTEXTSMSmy is indexed by zone number minus one, as in Show_TextSMS_OnScreen, so zone
        ' 1 goes to index 0.
        Dim zone As Integer = CInt(numZoneSelect.Value)
        listTEXTSMSmy(zone - 1) = newTextSMS.Text
        ' До чтения конфигурации имён зон и текста конфигурации ещё нет
        If configDateDevice.sectionConfNameZone Is Nothing Then Return
        ' Every entry with a matching numZone is updated, not only the first one.
        For i As Integer = 0 To configDateDevice.sectionConfNameZone.Length - 1
            If configDateDevice.sectionConfNameZone(i).numZone = zone Then configDateDevice.sectionConfNameZone(i).textSms = newTextSMS.Text
        Next
        ' The box is cleared first because Show_SAVETXT_OnScreen only appends text.
        wndSAVEtxt.Clear()
        Show_SAVETXT_OnScreen()
    End Sub

    Private Sub setTimeDevice_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setTimeDevice.Click
        ' An empty root means no device path is available. Paths are built by plain concatenation,
        ' so root must end with a separator.
        Dim root As String = getPathToDeviceOrWarn()
        If root = "" Then Return
        ' Прибор берёт время из CFG\TIME.TXT
        Dim timeSet As String = Now.ToString(timeFormat)
        ' WriteAllText replaces the whole file. The label shows the time that was written; it is
        ' not read back from the device.
        IO.File.WriteAllText(root & "CFG\TIME.TXT", timeSet & vbCrLf, System.Text.Encoding.GetEncoding(1251))
        lbTimeDevice.Text = timeSet
    End Sub

    ''' <summary>
    ''' Журнал событий прибора (CFG\JOURNAL.TXT, кодовая страница 1251) в winJournEvent.
    ''' </summary>
    Private Sub showJournal()
        Dim root As String = getPathToDeviceOrWarn()
        If root = "" Then Return
        ' When the journal is missing, the save button keeps whatever state it had.
        If Not IO.File.Exists(root & "CFG\JOURNAL.TXT") Then
            MsgBox("Внимание! В приборе нет журнала событий!", MsgBoxStyle.Exclamation, "")
            Return
        End If
        ' The whole file replaces the box text. Saving is enabled only after a successful read.
        winJournEvent.Text = IO.File.ReadAllText(root & "CFG\JOURNAL.TXT", System.Text.Encoding.GetEncoding(1251))
        btnSaveJrnEvnt.Enabled = True
    End Sub

    Private Sub btnRefreshJrnEvnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnRefreshJrnEvnt.Click
        showJournal()
    End Sub

    Private Sub btnSaveJrnEvnt_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSaveJrnEvnt.Click
        If SaveFileDialog1.ShowDialog(Me) = Windows.Forms.DialogResult.OK Then
            ' The box text is written, including any edits made in it, using the same code page
            ' 1251.
            IO.File.WriteAllText(SaveFileDialog1.FileName, winJournEvent.Text, System.Text.Encoding.GetEncoding(1251))
        End If
    End Sub

    Private Sub КопироватьToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles КопироватьToolStripMenuItem.Click
        If winJournEvent.SelectedText <> "" Then Clipboard.SetText(winJournEvent.SelectedText)
    End Sub

    ' Щелчок по журналу выделяет событие (строку) под курсором
    Private Sub winJournEvent_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles winJournEvent.Click
        ' A click that already has a selection, or a click in an empty box, does nothing, so a
        ' selection made by dragging is kept.
        If winJournEvent.SelectionLength > 0 Or winJournEvent.TextLength = 0 Then Return
        Dim line As Integer = winJournEvent.GetLineFromCharIndex(winJournEvent.SelectionStart)
        winJournEvent.Select(winJournEvent.GetFirstCharIndexFromLine(line), winJournEvent.Lines(line).Length)
    End Sub

    Private Sub exitPRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles exitPRO.Click
        Me.Close()
    End Sub

    Private Sub AboutPRO_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutPRO.Click
        MsgBox(My.Application.Info.Title & ", версия " & My.Application.Info.Version.ToString(), MsgBoxStyle.Information, "О программе")
    End Sub

    Private Sub setWindConf_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles setWindConf.Click
        ' The dialog starts with the current per-row counts. Cancel returns before anything
        ' changes, and Using disposes the dialog on both paths.
        Using setting As New setColInRowConf()
            setting.numColInRow_.Value = paramInStr
            setting.numColInRowKZ.Value = paramInStrKZ
            setting.numColInRowKCZ.Value = paramInStrKC
            If setting.ShowDialog(Me) <> Windows.Forms.DialogResult.OK Then Return
            ' In Show_SAVETXT_OnScreen, paramInStr sets the wrap for the per-zone lists,
            ' paramInStrKZ for keys by zone and paramInStrKC for keychains by zone.
            paramInStr = CInt(setting.numColInRow_.Value)
            paramInStrKZ = CInt(setting.numColInRowKZ.Value)
            paramInStrKC = CInt(setting.numColInRowKCZ.Value)
        End Using
        ' Текст конфигурации перерисовывается, если она уже прочитана
        If configDateDevice.sectionKey Is Nothing Then Return
        wndSAVEtxt.Clear()
        Show_SAVETXT_OnScreen()
    End Sub

    Private Sub ToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ToolStripMenuItem1.Click
        If wndSAVEtxt.SelectedText <> "" Then Clipboard.SetText(wndSAVEtxt.SelectedText)
    End Sub

End Class
