Partial Public Class Main
    Inherits System.Windows.Forms.Form

    ' Порядок телефонов до начала перемещения
    Private orderBeforeMove As List(Of DataGridViewRow)

    ' Номера строк таблицы телефонов по порядку с 1
    Private Sub renumberTel()
        For i As Integer = 1 To tableTel_GrpEvents.RowCount
            tableTel_GrpEvents(1, i - 1).Value = i
        Next
    End Sub

    Private Sub btnChgTelDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnChgTelDev.Click
        ' Редактируются номер, группы, обязательная доставка и зона
        tableTel_GrpEvents.ReadOnly = False
        For col As Integer = 2 To 12
            tableTel_GrpEvents.Columns(col).ReadOnly = False
        Next
        ' Новый телефон - пока не заняты все 10 мест (вместе с номерами пульта)
        Dim pult As Integer = 0
        If telForPult1.Text.Length > 0 Then pult += 1
        If telForPult2.Text.Length > 0 Then pult += 1
        If tableTel_GrpEvents.RowCount + pult < 10 Then
            Dim i As Integer = tableTel_GrpEvents.Rows.Add()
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
        If tableTel_GrpEvents.SelectedRows.Count = 0 Then Return
        tableTel_GrpEvents.Rows.Remove(tableTel_GrpEvents.SelectedRows(0))
        renumberTel()
    End Sub

    Private Sub btnDelAllTelDev_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnDelAllTelDev.Click
        tableTel_GrpEvents.Rows.Clear()
    End Sub

    Private Sub setMoveMode(ByVal isMove As Boolean)
        moveRecTelCall.Enabled = Not isMove
        upRecTel.Enabled = isMove
        downRecTel.Enabled = isMove
        okMoveRecTelCall.Enabled = isMove
        cancelMoveRecTelCall.Enabled = isMove
    End Sub

    Private Sub moveRecTelCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles moveRecTelCall.Click
        orderBeforeMove = tableTel_GrpEvents.Rows.Cast(Of DataGridViewRow).ToList()
        setMoveMode(True)
    End Sub

    ' Сдвигает выбранный телефон на shift строк со всеми ячейками
    Private Sub moveTel(ByVal shift As Integer)
        If tableTel_GrpEvents.SelectedRows.Count = 0 Then Return
        Dim row As DataGridViewRow = tableTel_GrpEvents.SelectedRows(0)
        Dim i As Integer = row.Index + shift
        If i < 0 Or i >= tableTel_GrpEvents.RowCount Then Return
        tableTel_GrpEvents.Rows.Remove(row)
        tableTel_GrpEvents.Rows.Insert(i, row)
        renumberTel()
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
        setMoveMode(False)
    End Sub

    Private Sub cancelMoveRecTelCall_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cancelMoveRecTelCall.Click
        tableTel_GrpEvents.Rows.Clear()
        tableTel_GrpEvents.Rows.AddRange(orderBeforeMove.ToArray())
        renumberTel()
        setMoveMode(False)
    End Sub

End Class
