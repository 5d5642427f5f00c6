' Таблица телефонов на «Параметры»: изменить (добавить), удалить, удалить все, переместить.
Public Class PhoneTableTests

    ''' <summary>
    ''' Builds "position:number" strings from column 2, using the 1-based row position, so an order
    ''' check covers both where a number sits and what it is. For example, a second row holding
    ''' +79120000003 gives "2:+79120000003".
    ''' </summary>
    Private Shared Function Numbers(ByVal table As DataGridView) As String()
        Return table.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Index + 1 & ":" & CStr(r.Cells(2).Value)).ToArray()
    End Function

    <Fact>
    Public Sub PhonesAreEditedAddedAndDeleted()
        Using panel As New Panel()
            panel.Press("btnReading")
            Dim table = panel.Find(Of DataGridView)("tableTel_GrpEvents")

            ' The first press of btnChgTelDev unlocks the table and columns 2 through 12.
            ' Enumerable.Range(2, 11) yields exactly those eleven column indexes.
            panel.Press("btnChgTelDev")
            Assert.False(table.ReadOnly)
            Assert.All(Enumerable.Range(2, 11), Sub(c) Assert.False(table.Columns(c).ReadOnly))
            ' 9 телефонов и номер пульта занимают все 10 мест
            Assert.Equal(9, table.RowCount)

            ' With no row selected, the delete button removes nothing and all 9 rows stay.
            table.ClearSelection()
            panel.Press("btnDelTelDev")
            Assert.Equal(9, table.RowCount)

            ' Deleting row index 1 shifts the later numbers up by one. Column 1 is then renumbered
            ' 1 to 8, so it follows row positions, not the deleted phone.
            table.Rows(1).Selected = True
            panel.Press("btnDelTelDev")
            Assert.Equal({"1:+79120000001", "2:+79120000003", "3:-"}, Numbers(table).Take(3))
            Assert.Equal(Enumerable.Range(1, 8).Cast(Of Object), table.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))

            ' At 8 rows, btnChgTelDev appends a ninth row of "-" in every column except 11, which
            ' gets False. A second press at 9 rows adds nothing.
            panel.Press("btnChgTelDev")
            Assert.Equal(9, table.RowCount)
            Assert.Equal({"-", "-", "-", "-", "-", "-", "-", "-", "-", False, "-"}, Enumerable.Range(2, 11).Select(Function(c) table(c, 8).Value))
            panel.Press("btnChgTelDev")
            Assert.Equal(9, table.RowCount)

            ' Delete-all empties the table whatever is selected.
            panel.Press("btnDelAllTelDev")
            Assert.Equal(0, table.RowCount)
        End Using
    End Sub

    <Fact>
    Public Sub MovingKeepsOrPutsBackTheOrder()
        Using panel As New Panel()
            panel.Press("btnReading")
            Dim table = panel.Find(Of DataGridView)("tableTel_GrpEvents")
            ' This snapshot is the order straight after reading, before any move.
            Dim before = Numbers(table)
            Dim moveButtons = {"upRecTel", "downRecTel", "okMoveRecTelCall", "cancelMoveRecTelCall"}

            ' Entering move mode enables all four move buttons. okMoveRecTelCall disables them
            ' again.
            panel.Press("moveRecTelCall")
            Assert.All(moveButtons, Sub(b) Assert.True(panel.Find(Of Button)(b).Enabled))
            ' Moving the first row up is a no-op.
            table.Rows(0).Selected = True
            panel.Press("upRecTel")
            Assert.Equal(before, Numbers(table))
            ' Moving row index 2 up swaps it with row index 1. Its column 11 flag and its column
            ' 12 value "5" travel with the number.
            table.Rows(2).Selected = True
            panel.Press("upRecTel")
            Assert.Equal({"1:+79120000001", "2:+79120000003", "3:+79120000002"}, Numbers(table).Take(3))
            Assert.True(CBool(table(11, 1).Value))
            Assert.Equal("5", table(12, 1).Value)
            panel.Press("okMoveRecTelCall")
            Assert.All(moveButtons, Sub(b) Assert.False(panel.Find(Of Button)(b).Enabled))
            Dim kept = Numbers(table)

            ' Moving the last row (index 8) down is a no-op. Two down-moves from row 0 carry
            ' +79120000001 to position 3.
            panel.Press("moveRecTelCall")
            table.Rows(8).Selected = True
            panel.Press("downRecTel")
            Assert.Equal(kept, Numbers(table))
            table.Rows(0).Selected = True
            panel.Press("downRecTel")
            panel.Press("downRecTel")
            Assert.Equal("3:+79120000001", Numbers(table)(2))
            ' Cancel restores the order accepted at the last OK and re-enables moveRecTelCall.
            panel.Press("cancelMoveRecTelCall")
            Assert.Equal(kept, Numbers(table))
            Assert.True(panel.Find(Of Button)("moveRecTelCall").Enabled)
        End Using
    End Sub

End Class
