' Manages the objects table DG_2TOU on the estimates form. Each row except the last holds one
' object, with its counts in columns 2 to 5, and the last row, ИТОГО, holds their column sums.
' raschet_koef2 turns the count in column 2 into step coefficients in columns 6 to 15 and their
' sum in popravoch_koef. DG_2TOU_CellValueChanged runs it, refreshes ИТОГО and sets
' enable_to_result. The add and delete buttons rebuild rows with En_Ev set to False so their own
' cell writes do not re-enter that handler, then set it back and call the handler once directly.
Imports System.Math

Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Fills the coefficient columns of each object row; the loop stops at RowCount - 2, so the
    ''' last row, normally ИТОГО, is left alone.
    ''' </summary>
    Public Sub raschet_koef2()
        For i As Integer = 0 To DG_2TOU.RowCount - 2


            ' Empty cells become "0" first so the threshold comparisons below and the CInt sums in
            ' DG_2TOU_CellValueChanged have a number to work with.
            If (IsDBNull(DG_2TOU.Rows(i).Cells(2).Value) = True Or IsNothing(DG_2TOU.Rows(i).Cells(2).Value) = True) Then
                DG_2TOU.Rows(i).Cells(2).Value = "0"
            End If

            If (IsDBNull(DG_2TOU.Rows(i).Cells(3).Value) = True Or IsNothing(DG_2TOU.Rows(i).Cells(3).Value) = True) Then
                DG_2TOU.Rows(i).Cells(3).Value = "0"
            End If

            If (IsDBNull(DG_2TOU.Rows(i).Cells(4).Value) = True Or IsNothing(DG_2TOU.Rows(i).Cells(4).Value) = True) Then
                DG_2TOU.Rows(i).Cells(4).Value = "0"
            End If

            If (IsDBNull(DG_2TOU.Rows(i).Cells(5).Value) = True Or IsNothing(DG_2TOU.Rows(i).Cells(5).Value) = True) Then
                DG_2TOU.Rows(i).Cells(5).Value = "0"
            End If

            ' Each threshold on the count in column 2 sets one column: 1 for at least one, then
            ' 0.8, 0.6 and 0.4, and 0.2 for each step from five to ten; counts above ten add
            ' nothing more.
            If (DG_2TOU.Rows(i).Cells(2).Value >= 1) Then
                DG_2TOU.Rows(i).Cells(6).Value = 1
            Else
                DG_2TOU.Rows(i).Cells(6).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 2) Then
                DG_2TOU.Rows(i).Cells(7).Value = 0.8
            Else
                DG_2TOU.Rows(i).Cells(7).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 3) Then
                DG_2TOU.Rows(i).Cells(8).Value = 0.6
            Else
                DG_2TOU.Rows(i).Cells(8).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 4) Then
                DG_2TOU.Rows(i).Cells(9).Value = 0.4
            Else
                DG_2TOU.Rows(i).Cells(9).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 5) Then
                DG_2TOU.Rows(i).Cells(10).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(10).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 6) Then
                DG_2TOU.Rows(i).Cells(11).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(11).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 7) Then
                DG_2TOU.Rows(i).Cells(12).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(12).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 8) Then
                DG_2TOU.Rows(i).Cells(13).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(13).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 9) Then
                DG_2TOU.Rows(i).Cells(14).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(14).Value = 0
            End If

            If (DG_2TOU.Rows(i).Cells(2).Value >= 10) Then
                DG_2TOU.Rows(i).Cells(15).Value = 0.2
            Else
                DG_2TOU.Rows(i).Cells(15).Value = 0
            End If

            ' Example: a count of 3 gives 1 + 0.8 + 0.6 = 2.4, and a count of 12 gives 1 + 0.8 +
            ' 0.6 + 0.4 + 6 × 0.2 = 4.0, the largest sum a row can get.
            DG_2TOU.Rows(i).Cells("popravoch_koef").Value = DG_2TOU.Rows(i).Cells(6).Value + DG_2TOU.Rows(i).Cells(7).Value + DG_2TOU.Rows(i).Cells(8).Value + DG_2TOU.Rows(i).Cells(9).Value + DG_2TOU.Rows(i).Cells(10).Value + DG_2TOU.Rows(i).Cells(11).Value + DG_2TOU.Rows(i).Cells(12).Value + DG_2TOU.Rows(i).Cells(13).Value + DG_2TOU.Rows(i).Cells(14).Value + DG_2TOU.Rows(i).Cells(15).Value

        Next
    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Adds an object by taking ИТОГО off, appending the new row and adding ИТОГО back, so
        ' ИТОГО stays the last row.
        En_Ev = False
        DG_2TOU.Rows.RemoveAt(DG_2TOU.Rows.Count - 1)
        DG_2TOU.Rows.Add()

        For i As Integer = 0 To DG_2TOU.RowCount - 1
            DG_2TOU.Rows(i).Cells(0).Value = i + 1
            DG_2TOU.Rows(i).ReadOnly = False
        Next

        ' New object defaults are a count of 1, columns 3 and 4 at 1 and column 5 at 0, so column
        ' 4 alone keeps the enable_to_result check nonzero.
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(1).Value = "Объект " & CStr(DG_2TOU.RowCount)
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(2).Value = "1"
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(3).Value = "1"
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(4).Value = "1"
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(5).Value = "0"
        ' Here the new row is last, so raschet_koef2 skips it; the handler call at the end runs it
        ' again once ИТОГО is back in place.
        raschet_koef2()
        DG_2TOU.Rows.Add()
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(1).Value = "ИТОГО:"
        DG_2TOU.Rows(DG_2TOU.RowCount - 1).ReadOnly = True
        En_Ev = True

        DG_2TOU_CellValueChanged(Nothing, Nothing)
    End Sub

    ''' <summary>
    ''' Пересчитывает поправочные коэффициенты, пишет суммы количеств в строку ИТОГО (последнюю) и
    ''' проверяет, что сумма переменных и управляющих воздействий не равна нулю.
    ''' </summary>
    Private Sub DG_2TOU_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DG_2TOU.CellValueChanged
        If En_Ev = False Or DG_2TOU.RowCount = 0 Then Exit Sub
        ' Ячейки, записанные ниже, снова вызывают это событие: до конца записи En_Ev остается False.
        En_Ev = False
        raschet_koef2()
        ' itogo is the index of the ИТОГО row; columns 2 to 5 are summed with CInt over every row
        ' above it.
        Dim itogo As Integer = DG_2TOU.RowCount - 1
        For j As Integer = 2 To 5
            Dim summa As Integer = 0
            For i As Integer = 0 To itogo - 1
                summa += CInt(DG_2TOU.Rows(i).Cells(j).Value)
            Next
            DG_2TOU.Rows(itogo).Cells(j).Value = summa
        Next
        ' True when the totals of columns 4 and 5 add up to a nonzero value; for example, totals
        ' of 0 and 0 give False and show Lab2_obekti_upr.
        enable_to_result = CInt(DG_2TOU.Rows(itogo).Cells(4).Value) + CInt(DG_2TOU.Rows(itogo).Cells(5).Value) <> 0
        Lab2_obekti_upr.Visible = Not enable_to_result
        En_Ev = True
    End Sub

    ' Удаляет выбранный объект; строку ИТОГО и последний объект не удаляет.
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        ' RowCount <= 2 means one object plus ИТОГО, so the only object is kept; a current row
        ' that is ИТОГО is refused as well.
        If DG_2TOU.CurrentRow Is Nothing OrElse DG_2TOU.CurrentRow.Index = DG_2TOU.RowCount - 1 OrElse DG_2TOU.RowCount <= 2 Then
            Exit Sub
        End If
        En_Ev = False
        DG_2TOU.Rows.RemoveAt(DG_2TOU.CurrentRow.Index)
        ' Renumbers the object rows only; the ИТОГО row is not numbered.
        For i As Integer = 0 To DG_2TOU.RowCount - 2
            DG_2TOU.Rows(i).Cells(0).Value = i + 1
        Next
        En_Ev = True
        DG_2TOU_CellValueChanged(Nothing, Nothing)
    End Sub

    ' Столбцы 2-5 имеют тип UInt16: введенное значение, которое им не является, ячейка не принимает.
    Private Sub DG_2TOU_DataError(ByVal sender As Object, ByVal e As DataGridViewDataErrorEventArgs) Handles DG_2TOU.DataError
        MsgBox("Введите целое число от 0 до 65535.")
        ' CancelEdit puts back the value the cell had before the edit, and setting ThrowException
        ' to False stops the grid from raising the error.
        DG_2TOU.CancelEdit()
        e.ThrowException = False
    End Sub

    ' Ячейки Mono не берут тип UInt16 у столбца и приняли бы любой текст: такое значение идет в DataError до записи.
    Private Sub DG_2TOU_CellValidating(ByVal sender As Object, ByVal e As DataGridViewCellValidatingEventArgs) Handles DG_2TOU.CellValidating
        ' UInt16.TryParse fails on empty text, fractions, negative numbers and values above 65535,
        ' so clearing a cell is rejected too.
        If DG_2TOU.Columns(e.ColumnIndex).ValueType Is GetType(UInt16) AndAlso Not UInt16.TryParse(CStr(e.FormattedValue), Nothing) Then
            ' Cancel keeps the focus in the cell, and the DataError handler is called directly
            ' with a FormatException so the same message and CancelEdit follow.
            e.Cancel = True
            DG_2TOU_DataError(sender, New DataGridViewDataErrorEventArgs(New FormatException(), e.ColumnIndex, e.RowIndex, DataGridViewDataErrorContexts.Commit))
        End If
    End Sub

    ' Последнее введенное значение учитывается и при уходе с таблицы или со страницы.
    Private Sub DG_2TOU_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles DG_2TOU.Leave, TabPage1.Leave
        ' EndEdit commits an open edit, which passes it through CellValidating first; the direct
        ' call then refreshes totals even when no value event fired.
        DG_2TOU.EndEdit()
        DG_2TOU_CellValueChanged(Nothing, Nothing)
    End Sub

    ' Подсказки к столбцам таблицы объектов.
    Private Sub LinkLabel1_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked,
            LinkLabel2.LinkClicked, LinkLabel3.LinkClicked, LinkLabel4.LinkClicked
        ' One handler serves all four links, and sender picks which hint text is shown.
        If sender Is LinkLabel1 Then MsgBox(ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_ОПЕРАЦИЯ)
        If sender Is LinkLabel2 Then MsgBox(ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_ПЕРЕМЕННАЯ)
        If sender Is LinkLabel3 Then MsgBox(ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_УПР_ВОЗД)
        If sender Is LinkLabel4 Then MsgBox(ВСПЛЫВАЮЩАЯ_ПОДСКАЗКА_2ОБЪЕКТЫ_КОЛИЧЕСТВО)
    End Sub
End Class
