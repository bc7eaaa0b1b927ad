Partial Public Class Form_estimates
    Inherits Form

    ''' <summary>
    ''' Builds the design-stage estimate: collects factor rows (Ф) and coefficient rows (К) into
    ''' matrix, shows them in DG_6proekt, then derives base labour Бч, the combined coefficient Кч
    ''' and the price chain for the seven design parts (ТЗ, ОР, ОО, ИО, ТО, МО, ПО). The price chain
    ''' is Цбч = Бч × Sч, Цкч = Кч × Цбч, Цинф = Цкч × Кинф, Цдог_ч = Цинф × Кобч, Цдог_ст = Цдог_ч
    ''' × Кст, ИТОГО = Цдог_ст × Кдог_з, then 18% VAT on the sum. Worked through for one part: Бч
    ''' 30, Sч 1000 gives 30000; Кч 0.78 gives 23400; Кинф 1.1 gives 25740; Кобч 0.5 gives 12870;
    ''' single-stage Кст 0.8 gives 10296; Кдог_з 1 leaves 10296; VAT is 1853.28 and the total with
    ''' VAT is 12149.28. Each stage writes a "#,##0.00" string to a text box and the next stage
    ''' reads that text back with CDbl. So every stage multiplies the cent-rounded figure of the one
    ''' before, and rounding builds up along the chain. Only Кч and Бч are written unformatted and
    ''' keep full precision.
    ''' </summary>
    Public Sub РАСЧЕТ_6ПРОЕКТ()
        ' One row per factor or coefficient, with at most 10001 rows. Each DG_2TOU object row adds
        ' up to five rows (Ф3, Ф4, Ф5, Ф9, Ф10) on top of the fixed ones. Columns are: 0
        ' designation, 1 description, 2 value, 3 row total, 4 to 10 the ТЗ, ОР, ОО, ИО, ТО, МО and
        ' ПО scores. Every cell is text. Numbers are converted to strings on assignment and parsed
        ' back by CDbl or CInt, both in the current culture.
        Dim matrix(10000, 11) As String
        ' One Class_access_bd object serves the connection test, every estimates_4F lookup and the
        ' final connect_close. connect_close is reached only on the branch where the "Price"
        ' connection was returned.
        Dim access_bd As New Class_access_bd
        ' Starts at −1 and is incremented before every write, so it always points at the last
        ' filled row. Its final value is the row count minus one, which is the bound of the grid
        ' fill loop.
        Dim index_matrix As Integer = -1
        ' The dictionary is built new on each call and filled only inside the connected branch.
        ' Its values are the same strings stored in matrix, so every later read parses them with
        ' CDbl in the current culture.
        Dim DicTranslate As New Dictionary(Of String, String)

        ' Everything after this block reads keys that are only added inside it, so without the
        ' "Price" connection (connect_to_bd has already said so) nothing is calculated.
        If Not IsNothing(access_bd.connect_to_bd("Price", True, "", "")) Then

            ' Each lookup below replaces this table with a new result, so a row's scores always
            ' come from its own query. The empty table created here is never read.
            Dim datatable_bd As New DataTable

            ' DG_Fact4 rows have fixed roles. Row 0 is used only when ТЗ is chosen, row 1 always,
            ' and rows 2 to 4 only when something other than ТЗ is chosen. Row 3 also decides К3.
            If выбрано_ТЗ = True Then
                'Выбран проект
                index_matrix += 1
                ' The cell Value is converted to String on assignment, and this exact text becomes
                ' the oboznach literal in the query. The grid text must therefore match the stored
                ' designation character for character.
                matrix(index_matrix, 0) = DG_Fact4.Rows(0).Cells("oboznach").Value 'Сем. Обозначение
                ' Column 1 is the description shown in DG_6proekt. No calculation step reads it.
                matrix(index_matrix, 1) = DG_Fact4.Rows(0).Cells("factory").Value 'Сем. Фактор
                ' The value text is both the second key of the lookup and the figure shown in the
                ' Значение column.
                matrix(index_matrix, 2) = DG_Fact4.Rows(0).Cells("znacheniya").Value 'Сем. Значение

                ' Single quotes are doubled so a quote inside the designation or value stays
                ' inside the SQL literal. Rows(0) is taken without a check, so estimates_4F must
                ' hold a row for this designation and value. Only the first matching row is used.
                datatable_bd = access_bd.read_on_zapros("select TZ,OP,OO,IO,TO,MO,PO from estimates_4F where oboznach='" & Replace(matrix(index_matrix, 0), "'", "''") & "' and znachenie='" & Replace(matrix(index_matrix, 2), "'", "''") & "'")
                ' Each field goes through ToString, so a DBNull score becomes an empty string. The
                ' CInt row total below then throws InvalidCastException instead of treating it as
                ' 0.
                matrix(index_matrix, 4) = datatable_bd.Rows(0).Item("TZ").ToString
                matrix(index_matrix, 5) = datatable_bd.Rows(0).Item("OP").ToString
                matrix(index_matrix, 6) = datatable_bd.Rows(0).Item("OO").ToString
                matrix(index_matrix, 7) = datatable_bd.Rows(0).Item("IO").ToString
                matrix(index_matrix, 8) = datatable_bd.Rows(0).Item("TO").ToString
                matrix(index_matrix, 9) = datatable_bd.Rows(0).Item("MO").ToString
                ' ПО, the last of the seven parts, lands in column 10, the last column the grid
                ' fill copies.
                matrix(index_matrix, 10) = datatable_bd.Rows(0).Item("PO").ToString

                ' CInt needs every score column to parse as a number and rounds any fraction.
                ' Column 3 holds the row total shown in the grid. Base labour is summed from
                ' columns 4 to 10, not from this total.
                matrix(index_matrix, 3) = CInt(matrix(index_matrix, 4)) + CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))
            End If
            'Выбран проект
            index_matrix += 1
            ' This row is read with no flag test, so DG_Fact4 must always hold at least two rows.
            ' When neither flag is set, it is the only factor row added before the К coefficients.
            matrix(index_matrix, 0) = DG_Fact4.Rows(1).Cells("oboznach").Value 'Сем. Обозначение
            matrix(index_matrix, 1) = DG_Fact4.Rows(1).Cells("factory").Value 'Сем. Фактор
            matrix(index_matrix, 2) = DG_Fact4.Rows(1).Cells("znacheniya").Value 'Сем. Значение

            ' Same lookup as above for DG_Fact4 row 1, which is included whatever was chosen.
            datatable_bd = access_bd.read_on_zapros("select TZ,OP,OO,IO,TO,MO,PO from estimates_4F where oboznach='" & Replace(matrix(index_matrix, 0), "'", "''") & "' and znachenie='" & Replace(matrix(index_matrix, 2), "'", "''") & "'")
            ' Columns 4 to 10 follow the select list TZ, OP, OO, IO, TO, MO, PO. That is the part
            ' order used by every score block, by the dictionary suffixes and by the grid columns.
            matrix(index_matrix, 4) = datatable_bd.Rows(0).Item("TZ").ToString
            matrix(index_matrix, 5) = datatable_bd.Rows(0).Item("OP").ToString
            matrix(index_matrix, 6) = datatable_bd.Rows(0).Item("OO").ToString
            matrix(index_matrix, 7) = datatable_bd.Rows(0).Item("IO").ToString
            matrix(index_matrix, 8) = datatable_bd.Rows(0).Item("TO").ToString
            matrix(index_matrix, 9) = datatable_bd.Rows(0).Item("MO").ToString
            matrix(index_matrix, 10) = datatable_bd.Rows(0).Item("PO").ToString

            ' Example: database scores 3, 2, 2, 1, 4, 1 and 2 give a row total of 15, which the
            ' grid shows in the column headed Видимость.
            matrix(index_matrix, 3) = CInt(matrix(index_matrix, 4)) + CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))
            matrix(index_matrix, 11) = True

            '7.Количество однотипных ТОУ/Ф3 Количество технологических операций, выполняемых на ТОУ
            '8.Сумма количеств переменных,характеризующих ТОУ, по всем ТОУ 
            '11.Сумма количеств переменных, измеряемых,контролируемых и регистрируемых АСУТП, по всем ТОУ
            If выбрано_ТЗ = True Then
                ' Stops one row short of the end, so DG_2TOU's last row, the entry row when users
                ' may add rows, never becomes a factor. With no data rows the loop does not run.
                For i = 0 To DG_2TOU.Rows.Count - 2
                    ' With both flags set, the five DG_2TOU passes add five rows per object, so N
                    ' object rows take 5N of matrix's 10001 rows on top of the fixed ones.
                    index_matrix += 1
                    ' The fixed Ф3 text starts with Ф, so the grid fill counts every one of these
                    ' rows into base labour.
                    matrix(index_matrix, 0) = "Ф3"
                    ' The default name is written back into the grid. The Ф4, Ф5, Ф9 and Ф10 loops
                    ' call ToString on this cell without a check and rely on it being filled.
                    If IsNothing(DG_2TOU.Rows(i).Cells("naimenovanie").Value) Then
                        DG_2TOU.Rows(i).Cells("naimenovanie").Value = "Объект"
                    End If
                    ' A Nothing in kolvo or popravoch_koef makes ToString throw while the
                    ' description is built, before the value is computed. The name cell was filled
                    ' just above, so it is not Nothing here.
                    matrix(index_matrix, 1) = "Количество технологических операций, выполняемых на ТОУ - " & DG_2TOU.Rows(i).Cells("naimenovanie").Value.ToString & " ( Количество однотипных ТОУ - " & DG_2TOU.Rows(i).Cells("kolvo").Value.ToString & "шт." & ", Поправочный коэффициент - " & DG_2TOU.Rows(i).Cells("popravoch_koef").Value.ToString & ")"
                    ' Ф3 value = correction coefficient × number of operations. Example:
                    ' coefficient 1.5 and 8 operations give 12, which falls in the 10 to 20 band
                    ' and scores 4.
                    matrix(index_matrix, 2) = CDbl(DG_2TOU.Rows(i).Cells("popravoch_koef").Value) * CInt(DG_2TOU.Rows(i).Cells("kolvo_operacii").Value)
                    ' The bands are separate Ifs, but the ranges are disjoint and cover every
                    ' value, so exactly one assigns the score. Zero or a negative value scores 1.
                    If CDbl(matrix(index_matrix, 2)) <= 5 Then
                        ' The Ф3 scale skips 3 and 6: scores run 1, 2, 4, 5, 7, 9 and 10 across
                        ' the bands up to 100.
                        matrix(index_matrix, 4) = 1
                    End If
                    ' Example: coefficient 1 and 7 operations give 7, which scores 2. The value
                    ' column holds the product as text, so CDbl here re-reads the string that was
                    ' just written.
                    If 5 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 10 Then
                        matrix(index_matrix, 4) = 2
                    End If
                    ' Exactly 10 stays in the band below because each band includes its upper end.
                    ' A value of 10.5 would land here.
                    If 10 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 20 Then
                        matrix(index_matrix, 4) = 4
                    End If
                    ' Example: coefficient 1.2 and 25 operations give 30, which scores 5.
                    If 20 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 35 Then
                        matrix(index_matrix, 4) = 5
                    End If
                    ' Example: coefficient 2 and 20 operations give 40, which scores 7.
                    If 35 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 50 Then
                        matrix(index_matrix, 4) = 7
                    End If
                    ' Example: 60 operations at coefficient 1 score 9.
                    If 50 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 70 Then
                        matrix(index_matrix, 4) = 9
                    End If
                    ' Example: exactly 100 is the top of this band and scores 10.
                    If 70 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 100 Then
                        matrix(index_matrix, 4) = 10
                    End If
                    ' Above 100, one point is added per full 50. Example: 260 gives 10 + Int(160 /
                    ' 50) = 13.
                    If CDbl(matrix(index_matrix, 2)) > 100 Then
                        ' Just above 100 the offset Int(x / 50) is 0, so the score stays at 10
                        ' with no jump at the band edge. 150 is the first value that scores 11.
                        matrix(index_matrix, 4) = 10 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                    End If
                    ' Ф3 and Ф4 count only toward ТЗ labour. The other six parts are zeroed so the
                    ' Ф sum below adds nothing there.
                    matrix(index_matrix, 3) = matrix(index_matrix, 4)
                    matrix(index_matrix, 5) = 0
                    matrix(index_matrix, 6) = 0
                    matrix(index_matrix, 7) = 0
                    matrix(index_matrix, 8) = 0
                    matrix(index_matrix, 9) = 0
                    matrix(index_matrix, 10) = 0
                Next
            End If
            ' This is a second full pass over the same DG_2TOU rows, so all Ф3 rows come before
            ' all Ф4 rows in the grid instead of alternating per object.
            If выбрано_ТЗ = True Then
                For i = 0 To DG_2TOU.Rows.Count - 2
                    ' Each object adds one Ф4 row, in the same order as its Ф3 row above.
                    index_matrix += 1
                    ' Like Ф3, the fixed Ф prefix puts this row into base labour, and only through
                    ' the ТЗ column.
                    matrix(index_matrix, 0) = "Ф4"
                    matrix(index_matrix, 1) = "Количество переменных, характеризующих ТОУ - " & DG_2TOU.Rows(i).Cells("naimenovanie").Value.ToString & " ( Количество однотипных ТОУ - " & DG_2TOU.Rows(i).Cells("kolvo").Value.ToString & "шт." & ", Поправочный коэффициент - " & DG_2TOU.Rows(i).Cells("popravoch_koef").Value.ToString & ")"
                    ' Ф4 value = correction coefficient × number of variables, using the same
                    ' scaling as Ф3.
                    matrix(index_matrix, 2) = CDbl(DG_2TOU.Rows(i).Cells("popravoch_koef").Value) * CInt(DG_2TOU.Rows(i).Cells("kolvo_peremennih").Value)
                    ' Bands run up to 2000 and score 1 to 13. Example: 400 is in 350 to 470 and
                    ' scores 7.
                    If CDbl(matrix(index_matrix, 2)) <= 20 Then
                        ' Example: coefficient 0.5 and 30 variables give 15, which scores 1. Zero
                        ' or negative products also score 1.
                        matrix(index_matrix, 4) = 1
                    End If
                    ' Example: 40 variables at coefficient 1 score 2.
                    If 20 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 50 Then
                        matrix(index_matrix, 4) = 2
                    End If
                    ' Example: 80 scores 3. Unlike Ф3, the Ф4 scale rises by exactly one point per
                    ' band, with no gaps.
                    If 50 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 100 Then
                        matrix(index_matrix, 4) = 3
                    End If
                    ' Example: 150 scores 4.
                    If 100 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 170 Then
                        matrix(index_matrix, 4) = 4
                    End If
                    ' Example: 200 scores 5.
                    If 170 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 250 Then
                        matrix(index_matrix, 4) = 5
                    End If
                    ' Example: 300 scores 6.
                    If 250 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 350 Then
                        matrix(index_matrix, 4) = 6
                    End If
                    If 350 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 470 Then
                        matrix(index_matrix, 4) = 7
                    End If
                    ' Example: 500 scores 8.
                    If 470 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 600 Then
                        matrix(index_matrix, 4) = 8
                    End If
                    ' Example: 700 scores 9.
                    If 600 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 800 Then
                        matrix(index_matrix, 4) = 9
                    End If
                    ' Example: 900 scores 10.
                    If 800 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1000 Then
                        matrix(index_matrix, 4) = 10
                    End If
                    ' Example: 1200 scores 11.
                    If 1000 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1300 Then
                        matrix(index_matrix, 4) = 11
                    End If
                    ' Example: 1500 scores 12.
                    If 1300 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1600 Then
                        matrix(index_matrix, 4) = 12
                    End If
                    ' Example: 1800 scores 13, the highest of the fixed bands.
                    If 1600 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 2000 Then
                        matrix(index_matrix, 4) = 13
                    End If
                    ' Above 2000, one point is added per full 500. Example: 3100 gives 13 +
                    ' Int(1100 / 500) = 15.
                    If CDbl(matrix(index_matrix, 2)) > 2000 Then
                        ' Just above 2000 the offset is 0, so the score stays at 13. 2500 is the
                        ' first value that scores 14.
                        matrix(index_matrix, 4) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                    End If
                    ' The row total equals the ТЗ score, because the other six columns are set to
                    ' 0 next.
                    matrix(index_matrix, 3) = matrix(index_matrix, 4)
                    matrix(index_matrix, 5) = 0
                    matrix(index_matrix, 6) = 0
                    matrix(index_matrix, 7) = 0
                    matrix(index_matrix, 8) = 0
                    matrix(index_matrix, 9) = 0
                    matrix(index_matrix, 10) = 0
                Next
            End If
            ' Ф5 uses the same operation count and scaling as Ф3 but scores the six non-ТЗ parts.
            ' It is produced only when something other than ТЗ is chosen.
            If выбрано_что_то_кроме_ТЗ = True Then
                ' This third pass over DG_2TOU runs under the other flag. With only выбрано_ТЗ set
                ' there are no Ф5, Ф9 or Ф10 rows, and the non-ТЗ parts get labour only from
                ' DG_Fact4 rows 0 and 1.
                For i = 0 To DG_2TOU.Rows.Count - 2
                    index_matrix += 1
                    ' Each object adds one Ф5 row, in the same object order as its Ф3 and Ф4 rows.
                    matrix(index_matrix, 0) = "Ф5"
                    matrix(index_matrix, 1) = "Количество технологических операций, контролируемых или управляемых АСУТП - " & DG_2TOU.Rows(i).Cells("naimenovanie").Value.ToString & " ( Количество однотипных ТОУ - " & DG_2TOU.Rows(i).Cells("kolvo").Value.ToString & "шт." & ", Поправочный коэффициент - " & DG_2TOU.Rows(i).Cells("popravoch_koef").Value.ToString & ")"
                    matrix(index_matrix, 2) = CDbl(DG_2TOU.Rows(i).Cells("popravoch_koef").Value) * CInt(DG_2TOU.Rows(i).Cells("kolvo_operacii").Value)
                    ' Each band sets six part scores, and the row total is their sum. Example: a
                    ' value of 42 is in 35 to 50, giving 5, 3, 5, 3, 5, 5 and a total of 26.
                    If CDbl(matrix(index_matrix, 2)) <= 5 Then
                        ' At 5 or below every non-ТЗ part scores 1, giving a row total of 6.
                        matrix(index_matrix, 5) = 1
                        matrix(index_matrix, 6) = 1
                        matrix(index_matrix, 7) = 1
                        matrix(index_matrix, 8) = 1
                        matrix(index_matrix, 9) = 1
                        matrix(index_matrix, 10) = 1
                    End If
                    If 5 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 10 Then
                        ' Example: 8 operations at coefficient 1 give 2 in every part and a total
                        ' of 12.
                        matrix(index_matrix, 5) = 2
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 2
                        matrix(index_matrix, 8) = 2
                        matrix(index_matrix, 9) = 2
                        matrix(index_matrix, 10) = 2
                    End If
                    If 10 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 20 Then
                        ' From this band on, ОО and ТО (columns 6 and 8) score less than the other
                        ' four parts. Here the scores are 3, 2, 3, 2, 3, 3, for a total of 16.
                        matrix(index_matrix, 5) = 3
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 3
                        matrix(index_matrix, 8) = 2
                        matrix(index_matrix, 9) = 3
                        matrix(index_matrix, 10) = 3
                    End If
                    If 20 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 35 Then
                        ' Example: 30 gives 4, 3, 4, 3, 4, 4 and a total of 22.
                        matrix(index_matrix, 5) = 4
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 4
                        matrix(index_matrix, 8) = 3
                        matrix(index_matrix, 9) = 4
                        matrix(index_matrix, 10) = 4
                    End If
                    If 35 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 50 Then
                        matrix(index_matrix, 5) = 5
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 5
                        matrix(index_matrix, 8) = 3
                        matrix(index_matrix, 9) = 5
                        matrix(index_matrix, 10) = 5
                    End If
                    If 50 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 70 Then
                        ' Example: 60 gives 6, 4, 6, 4, 6, 6 and a total of 32.
                        matrix(index_matrix, 5) = 6
                        matrix(index_matrix, 6) = 4
                        matrix(index_matrix, 7) = 6
                        matrix(index_matrix, 8) = 4
                        matrix(index_matrix, 9) = 6
                        matrix(index_matrix, 10) = 6
                    End If
                    If 70 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 100 Then
                        ' Example: 100 gives 7, 5, 7, 5, 7, 7 and a total of 38.
                        matrix(index_matrix, 5) = 7
                        matrix(index_matrix, 6) = 5
                        matrix(index_matrix, 7) = 7
                        matrix(index_matrix, 8) = 5
                        matrix(index_matrix, 9) = 7
                        matrix(index_matrix, 10) = 7
                    End If
                    ' Above 100, every part gains one point per full 50. Example: 200 adds 2,
                    ' giving 9, 7, 9, 7, 9, 9 and a total of 50.
                    If CDbl(matrix(index_matrix, 2)) > 100 Then
                        ' Just above 100 the offset is 0, so the scores match the 70 to 100 band.
                        ' All six parts first rise together at 150.
                        matrix(index_matrix, 5) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                        matrix(index_matrix, 6) = 5 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                        matrix(index_matrix, 7) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                        matrix(index_matrix, 8) = 5 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                        matrix(index_matrix, 9) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                        matrix(index_matrix, 10) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 100) / 50)
                    End If
                    ' ТЗ is 0 for Ф5, Ф9 and Ф10 rows, so these factors never add to ТЗ labour.
                    matrix(index_matrix, 4) = 0
                    ' Only columns 5 to 10 are summed, since ТЗ was just set to 0. In the 70 to
                    ' 100 band this gives 38.
                    matrix(index_matrix, 3) = CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))
                Next
            End If
            ' DG_Fact4 rows 2, 3 and 4 are looked up the same way as rows 0 and 1 and score all
            ' seven parts from the database.
            If выбрано_что_то_кроме_ТЗ = True Then
                'Вычисляется сопровождение АСУТП
                index_matrix += 1
                ' This block and the Ф9 and Ф10 loops share the same flag, so DG_Fact4 needs at
                ' least five rows whenever that flag is set.
                matrix(index_matrix, 0) = DG_Fact4.Rows(2).Cells("oboznach").Value 'Сем. Обозначение
                matrix(index_matrix, 1) = DG_Fact4.Rows(2).Cells("factory").Value 'Сем. Фактор
                matrix(index_matrix, 2) = DG_Fact4.Rows(2).Cells("znacheniya").Value 'Сем. Значение

                datatable_bd = access_bd.read_on_zapros("select TZ,OP,OO,IO,TO,MO,PO from estimates_4F where oboznach='" & Replace(matrix(index_matrix, 0), "'", "''") & "' and znachenie='" & Replace(matrix(index_matrix, 2), "'", "''") & "'")
                matrix(index_matrix, 4) = datatable_bd.Rows(0).Item("TZ").ToString
                matrix(index_matrix, 5) = datatable_bd.Rows(0).Item("OP").ToString
                matrix(index_matrix, 6) = datatable_bd.Rows(0).Item("OO").ToString
                matrix(index_matrix, 7) = datatable_bd.Rows(0).Item("IO").ToString
                matrix(index_matrix, 8) = datatable_bd.Rows(0).Item("TO").ToString
                matrix(index_matrix, 9) = datatable_bd.Rows(0).Item("MO").ToString
                matrix(index_matrix, 10) = datatable_bd.Rows(0).Item("PO").ToString

                ' As for rows 0 and 1, each database score passes through CInt for the total,
                ' which rounds halves to even (2.5 becomes 2). Columns 4 to 10 keep the unrounded
                ' text.
                matrix(index_matrix, 3) = CInt(matrix(index_matrix, 4)) + CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))

                'Вычисляется сопровождение ТС
                index_matrix += 1
                ' This znacheniya text is read again by the К3 test further down, so changing its
                ' wording in the grid also changes whether К3 applies.
                matrix(index_matrix, 0) = DG_Fact4.Rows(3).Cells("oboznach").Value 'Сем. Обозначение
                matrix(index_matrix, 1) = DG_Fact4.Rows(3).Cells("factory").Value 'Сем. Фактор
                matrix(index_matrix, 2) = DG_Fact4.Rows(3).Cells("znacheniya").Value 'Сем. Значение

                datatable_bd = access_bd.read_on_zapros("select TZ,OP,OO,IO,TO,MO,PO from estimates_4F where oboznach='" & Replace(matrix(index_matrix, 0), "'", "''") & "' and znachenie='" & Replace(matrix(index_matrix, 2), "'", "''") & "'")
                matrix(index_matrix, 4) = datatable_bd.Rows(0).Item("TZ").ToString
                matrix(index_matrix, 5) = datatable_bd.Rows(0).Item("OP").ToString
                matrix(index_matrix, 6) = datatable_bd.Rows(0).Item("OO").ToString
                matrix(index_matrix, 7) = datatable_bd.Rows(0).Item("IO").ToString
                matrix(index_matrix, 8) = datatable_bd.Rows(0).Item("TO").ToString
                matrix(index_matrix, 9) = datatable_bd.Rows(0).Item("MO").ToString
                matrix(index_matrix, 10) = datatable_bd.Rows(0).Item("PO").ToString

                matrix(index_matrix, 3) = CInt(matrix(index_matrix, 4)) + CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))

                'Вычисляется сопровождение внешсвязей
                index_matrix += 1
                ' Row 4 completes the fixed DG_Fact4 rows. After this, DG_Fact4 is read only by
                ' the К3 test on row 3.
                matrix(index_matrix, 0) = DG_Fact4.Rows(4).Cells("oboznach").Value 'Сем. Обозначение
                matrix(index_matrix, 1) = DG_Fact4.Rows(4).Cells("factory").Value 'Сем. Фактор
                matrix(index_matrix, 2) = DG_Fact4.Rows(4).Cells("znacheniya").Value 'Сем. Значение

                datatable_bd = access_bd.read_on_zapros("select TZ,OP,OO,IO,TO,MO,PO from estimates_4F where oboznach='" & Replace(matrix(index_matrix, 0), "'", "''") & "' and znachenie='" & Replace(matrix(index_matrix, 2), "'", "''") & "'")
                matrix(index_matrix, 4) = datatable_bd.Rows(0).Item("TZ").ToString
                matrix(index_matrix, 5) = datatable_bd.Rows(0).Item("OP").ToString
                matrix(index_matrix, 6) = datatable_bd.Rows(0).Item("OO").ToString
                matrix(index_matrix, 7) = datatable_bd.Rows(0).Item("IO").ToString
                matrix(index_matrix, 8) = datatable_bd.Rows(0).Item("TO").ToString
                matrix(index_matrix, 9) = datatable_bd.Rows(0).Item("MO").ToString
                matrix(index_matrix, 10) = datatable_bd.Rows(0).Item("PO").ToString

                matrix(index_matrix, 3) = CInt(matrix(index_matrix, 4)) + CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))

                'Перебираю строки 2тоу используя циклы и добавляю
                For i = 0 To DG_2TOU.Rows.Count - 2
                    ' The Ф9 rows start after the three DG_Fact4 rows added earlier in this same
                    ' block.
                    index_matrix += 1
                    matrix(index_matrix, 0) = "Ф9"
                    matrix(index_matrix, 1) = "Количество переменных, измеряемых, контролируемых и регистрируемых АСУТП - " & DG_2TOU.Rows(i).Cells("naimenovanie").Value.ToString & " ( Количество однотипных ТОУ - " & DG_2TOU.Rows(i).Cells("kolvo").Value.ToString & "шт." & ", Поправочный коэффициент - " & DG_2TOU.Rows(i).Cells("popravoch_koef").Value.ToString & ")"
                    ' Ф9 scales the variable count by the number of same-type objects (kolvo), not
                    ' by the correction coefficient used for Ф3, Ф4 and Ф5. Example: 4 objects ×
                    ' 100 variables = 400.
                    matrix(index_matrix, 2) = CDbl(DG_2TOU.Rows(i).Cells("kolvo").Value) * CInt(DG_2TOU.Rows(i).Cells("kolvo_peremennih").Value)
                    ' Same thresholds as Ф4, with separate scores per part. Example: 400 is in 350
                    ' to 470, giving 4, 4, 7, 7, 7, 7 and a total of 36.
                    If CDbl(matrix(index_matrix, 2)) <= 20 Then
                        ' In every Ф9 band the ИО, ТО, МО and ПО scores equal the Ф4 score of the
                        ' same band, while ОР and ОО run lower. At 20 or below all six parts score
                        ' 1, for a total of 6.
                        matrix(index_matrix, 5) = 1
                        matrix(index_matrix, 6) = 1
                        matrix(index_matrix, 7) = 1
                        matrix(index_matrix, 8) = 1
                        matrix(index_matrix, 9) = 1
                        matrix(index_matrix, 10) = 1
                    End If
                    If 20 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 50 Then
                        ' Example: 4 objects × 10 variables = 40 gives 2, 1, 2, 2, 2, 2 and a
                        ' total of 11.
                        matrix(index_matrix, 5) = 2
                        matrix(index_matrix, 6) = 1
                        matrix(index_matrix, 7) = 2
                        matrix(index_matrix, 8) = 2
                        matrix(index_matrix, 9) = 2
                        matrix(index_matrix, 10) = 2
                    End If
                    If 50 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 100 Then
                        ' Example: 80 gives 2, 2, 3, 3, 3, 3 and a total of 16.
                        matrix(index_matrix, 5) = 2
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 3
                        matrix(index_matrix, 8) = 3
                        matrix(index_matrix, 9) = 3
                        matrix(index_matrix, 10) = 3
                    End If
                    If 100 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 170 Then
                        ' Example: 150 gives 3, 2, 4, 4, 4, 4 and a total of 21.
                        matrix(index_matrix, 5) = 3
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 4
                        matrix(index_matrix, 8) = 4
                        matrix(index_matrix, 9) = 4
                        matrix(index_matrix, 10) = 4
                    End If
                    If 170 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 250 Then
                        ' Example: 200 gives 3, 3, 5, 5, 5, 5 and a total of 26.
                        matrix(index_matrix, 5) = 3
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 5
                        matrix(index_matrix, 8) = 5
                        matrix(index_matrix, 9) = 5
                        matrix(index_matrix, 10) = 5
                    End If
                    If 250 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 350 Then
                        ' Example: 300 gives 4, 3, 6, 6, 6, 6 and a total of 31.
                        matrix(index_matrix, 5) = 4
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 6
                        matrix(index_matrix, 8) = 6
                        matrix(index_matrix, 9) = 6
                        matrix(index_matrix, 10) = 6
                    End If
                    If 350 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 470 Then
                        matrix(index_matrix, 5) = 4
                        matrix(index_matrix, 6) = 4
                        matrix(index_matrix, 7) = 7
                        matrix(index_matrix, 8) = 7
                        matrix(index_matrix, 9) = 7
                        matrix(index_matrix, 10) = 7
                    End If
                    If 470 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 600 Then
                        ' Example: 500 gives 5, 4, 8, 8, 8, 8 and a total of 41.
                        matrix(index_matrix, 5) = 5
                        matrix(index_matrix, 6) = 4
                        matrix(index_matrix, 7) = 8
                        matrix(index_matrix, 8) = 8
                        matrix(index_matrix, 9) = 8
                        matrix(index_matrix, 10) = 8
                    End If
                    If 600 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 800 Then
                        ' Example: 700 gives 5, 5, 9, 9, 9, 9 and a total of 46.
                        matrix(index_matrix, 5) = 5
                        matrix(index_matrix, 6) = 5
                        matrix(index_matrix, 7) = 9
                        matrix(index_matrix, 8) = 9
                        matrix(index_matrix, 9) = 9
                        matrix(index_matrix, 10) = 9
                    End If
                    If 800 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1000 Then
                        ' Example: 900 gives 6, 5, 10, 10, 10, 10 and a total of 51.
                        matrix(index_matrix, 5) = 6
                        matrix(index_matrix, 6) = 5
                        matrix(index_matrix, 7) = 10
                        matrix(index_matrix, 8) = 10
                        matrix(index_matrix, 9) = 10
                        matrix(index_matrix, 10) = 10
                    End If
                    If 1000 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1300 Then
                        ' Example: 1200 gives 7, 6, 11, 11, 11, 11 and a total of 57.
                        matrix(index_matrix, 5) = 7
                        matrix(index_matrix, 6) = 6
                        matrix(index_matrix, 7) = 11
                        matrix(index_matrix, 8) = 11
                        matrix(index_matrix, 9) = 11
                        matrix(index_matrix, 10) = 11
                    End If
                    If 1300 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 1600 Then
                        ' Example: 1500 gives 8, 6, 12, 12, 12, 12 and a total of 62.
                        matrix(index_matrix, 5) = 8
                        matrix(index_matrix, 6) = 6
                        matrix(index_matrix, 7) = 12
                        matrix(index_matrix, 8) = 12
                        matrix(index_matrix, 9) = 12
                        matrix(index_matrix, 10) = 12
                    End If
                    If 1600 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 2000 Then
                        ' Example: 1800 gives 9, 7, 13, 13, 13, 13 and a total of 68, the highest
                        ' fixed band.
                        matrix(index_matrix, 5) = 9
                        matrix(index_matrix, 6) = 7
                        matrix(index_matrix, 7) = 13
                        matrix(index_matrix, 8) = 13
                        matrix(index_matrix, 9) = 13
                        matrix(index_matrix, 10) = 13
                    End If
                    ' Above 2000, every part gains one point per full 500. Example: 3100 adds 2 to
                    ' each base score.
                    If CDbl(matrix(index_matrix, 2)) > 2000 Then
                        ' Example: 2600 adds Int(600 / 500) = 1, giving 10, 8, 14, 14, 14, 14 and
                        ' a total of 74. Just above 2000 the offset is 0, so the scores equal the
                        ' last fixed band.
                        matrix(index_matrix, 5) = 9 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                        matrix(index_matrix, 6) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                        matrix(index_matrix, 7) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                        matrix(index_matrix, 8) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                        matrix(index_matrix, 9) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                        matrix(index_matrix, 10) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 2000) / 500)
                    End If
                    matrix(index_matrix, 4) = 0
                    ' The total covers columns 5 to 10 only, the same six-part sum used for Ф5.
                    matrix(index_matrix, 3) = CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))

                Next
            End If
            If выбрано_что_то_кроме_ТЗ = True Then
                For i = 0 To DG_2TOU.Rows.Count - 2
                    ' Ф10 rows come after every Ф9 row, in object order.
                    index_matrix += 1
                    matrix(index_matrix, 0) = "Ф10"
                    matrix(index_matrix, 1) = "Количество управляющих воздействии, вырабатываемых АСУТП - " & DG_2TOU.Rows(i).Cells("naimenovanie").Value.ToString & " ( Количество однотипных ТОУ - " & DG_2TOU.Rows(i).Cells("kolvo").Value.ToString & "шт." & ", Поправочный коэффициент - " & DG_2TOU.Rows(i).Cells("popravoch_koef").Value.ToString & ")"
                    ' Ф10 value = number of same-type objects × number of control actions per
                    ' object.
                    matrix(index_matrix, 2) = CDbl(DG_2TOU.Rows(i).Cells("kolvo").Value) * CInt(DG_2TOU.Rows(i).Cells("kolvo_upr_vozd").Value)
                    ' Bands run up to 400 with their own thresholds. Example: 100 is in 90 to 120,
                    ' giving 5, 4, 7, 7, 7, 7 and a total of 37.
                    If CDbl(matrix(index_matrix, 2)) <= 5 Then
                        ' At 5 or below every part scores 1, for a total of 6. As in Ф9, the ИО to
                        ' ПО scores climb by one per band, from 1 up to 13.
                        matrix(index_matrix, 5) = 1
                        matrix(index_matrix, 6) = 1
                        matrix(index_matrix, 7) = 1
                        matrix(index_matrix, 8) = 1
                        matrix(index_matrix, 9) = 1
                        matrix(index_matrix, 10) = 1
                    End If
                    If 5 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 10 Then
                        ' Example: 2 objects × 4 actions = 8 gives 2, 1, 2, 2, 2, 2 and a total of
                        ' 11.
                        matrix(index_matrix, 5) = 2
                        matrix(index_matrix, 6) = 1
                        matrix(index_matrix, 7) = 2
                        matrix(index_matrix, 8) = 2
                        matrix(index_matrix, 9) = 2
                        matrix(index_matrix, 10) = 2
                    End If
                    If 10 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 20 Then
                        ' Example: 15 gives 3, 2, 3, 3, 3, 3 and a total of 17.
                        matrix(index_matrix, 5) = 3
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 3
                        matrix(index_matrix, 8) = 3
                        matrix(index_matrix, 9) = 3
                        matrix(index_matrix, 10) = 3
                    End If
                    If 20 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 40 Then
                        ' Example: 30 gives 3, 2, 4, 4, 4, 4 and a total of 21.
                        matrix(index_matrix, 5) = 3
                        matrix(index_matrix, 6) = 2
                        matrix(index_matrix, 7) = 4
                        matrix(index_matrix, 8) = 4
                        matrix(index_matrix, 9) = 4
                        matrix(index_matrix, 10) = 4
                    End If
                    If 40 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 60 Then
                        ' Example: 50 gives 4, 3, 5, 5, 5, 5 and a total of 27.
                        matrix(index_matrix, 5) = 4
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 5
                        matrix(index_matrix, 8) = 5
                        matrix(index_matrix, 9) = 5
                        matrix(index_matrix, 10) = 5
                    End If
                    If 60 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 90 Then
                        ' Example: 80 gives 4, 3, 6, 6, 6, 6 and a total of 31.
                        matrix(index_matrix, 5) = 4
                        matrix(index_matrix, 6) = 3
                        matrix(index_matrix, 7) = 6
                        matrix(index_matrix, 8) = 6
                        matrix(index_matrix, 9) = 6
                        matrix(index_matrix, 10) = 6
                    End If
                    If 90 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 120 Then
                        matrix(index_matrix, 5) = 5
                        matrix(index_matrix, 6) = 4
                        matrix(index_matrix, 7) = 7
                        matrix(index_matrix, 8) = 7
                        matrix(index_matrix, 9) = 7
                        matrix(index_matrix, 10) = 7
                    End If
                    If 120 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 160 Then
                        ' Example: 140 gives 5, 4, 8, 8, 8, 8 and a total of 41.
                        matrix(index_matrix, 5) = 5
                        matrix(index_matrix, 6) = 4
                        matrix(index_matrix, 7) = 8
                        matrix(index_matrix, 8) = 8
                        matrix(index_matrix, 9) = 8
                        matrix(index_matrix, 10) = 8
                    End If
                    If 160 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 200 Then
                        ' Example: 180 gives 6, 5, 9, 9, 9, 9 and a total of 47.
                        matrix(index_matrix, 5) = 6
                        matrix(index_matrix, 6) = 5
                        matrix(index_matrix, 7) = 9
                        matrix(index_matrix, 8) = 9
                        matrix(index_matrix, 9) = 9
                        matrix(index_matrix, 10) = 9
                    End If
                    If 200 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 250 Then
                        ' Example: 220 gives 7, 5, 10, 10, 10, 10 and a total of 52.
                        matrix(index_matrix, 5) = 7
                        matrix(index_matrix, 6) = 5
                        matrix(index_matrix, 7) = 10
                        matrix(index_matrix, 8) = 10
                        matrix(index_matrix, 9) = 10
                        matrix(index_matrix, 10) = 10
                    End If
                    If 250 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 300 Then
                        ' Example: 280 gives 8, 6, 11, 11, 11, 11 and a total of 58.
                        matrix(index_matrix, 5) = 8
                        matrix(index_matrix, 6) = 6
                        matrix(index_matrix, 7) = 11
                        matrix(index_matrix, 8) = 11
                        matrix(index_matrix, 9) = 11
                        matrix(index_matrix, 10) = 11
                    End If
                    If 300 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 350 Then
                        ' Example: 320 gives 9, 6, 12, 12, 12, 12 and a total of 63.
                        matrix(index_matrix, 5) = 9
                        matrix(index_matrix, 6) = 6
                        matrix(index_matrix, 7) = 12
                        matrix(index_matrix, 8) = 12
                        matrix(index_matrix, 9) = 12
                        matrix(index_matrix, 10) = 12
                    End If
                    If 350 < CDbl(matrix(index_matrix, 2)) And CDbl(matrix(index_matrix, 2)) <= 400 Then
                        ' Example: 380 gives 10, 7, 13, 13, 13, 13 and a total of 69, the highest
                        ' fixed band.
                        matrix(index_matrix, 5) = 10
                        matrix(index_matrix, 6) = 7
                        matrix(index_matrix, 7) = 13
                        matrix(index_matrix, 8) = 13
                        matrix(index_matrix, 9) = 13
                        matrix(index_matrix, 10) = 13
                    End If
                    ' Above 400, every part gains one point per full 70. Example: 540 adds Int(140
                    ' / 70) = 2, giving 12, 9, 15, 15, 15, 15 and a total of 81.
                    If CDbl(matrix(index_matrix, 2)) > 400 Then
                        ' Just above 400 the offset is 0, so the scores equal the last fixed band.
                        ' 470 is the first value that adds a point.
                        matrix(index_matrix, 5) = 10 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                        matrix(index_matrix, 6) = 7 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                        matrix(index_matrix, 7) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                        matrix(index_matrix, 8) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                        matrix(index_matrix, 9) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                        matrix(index_matrix, 10) = 13 + Int((CDbl(matrix(index_matrix, 2)) - 400) / 70)
                    End If
                    matrix(index_matrix, 4) = 0
                    ' As for Ф5 and Ф9, the total sums only the six non-ТЗ columns.
                    matrix(index_matrix, 3) = CInt(matrix(index_matrix, 5)) + CInt(matrix(index_matrix, 6)) + CInt(matrix(index_matrix, 7)) + CInt(matrix(index_matrix, 8)) + CInt(matrix(index_matrix, 9)) + CInt(matrix(index_matrix, 10))
                Next

            End If

            'Вычисляется К1
            Dim index_dgv As Integer = -1
            ' К rows are appended after every Ф row, so the grid lists all factors first and the
            ' coefficients after them.
            index_matrix += 1
            ' К1 has a fixed designation and description because its value comes from the
            ' reuse-share control, not from a grid.
            matrix(index_matrix, 0) = "К1"
            matrix(index_matrix, 1) = "АСУТП является повторно применяемой"
            ' К1 applies only to a reuse share from 10 up to but not including 70. Example: a
            ' share of 40 gives 1 − 0.4 = 0.6, and a share of 69 gives 0.31. Below 10 and from 70
            ' on it is 0, which the product step treats as no reduction.
            If dolya_povt_isp_resh.Value >= 10 And dolya_povt_isp_resh.Value < 70 Then
                ' The share is a percentage read from dolya_povt_isp_resh. At 10 the factor is
                ' 0.9, its largest value, and it falls toward 0.3 as the share nears 70.
                matrix(index_matrix, 2) = 1 - (dolya_povt_isp_resh.Value / 100)
            Else
                matrix(index_matrix, 2) = 0
            End If
            ' The same К1 value goes into all seven part columns.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            ' For coefficient rows the total is the sum of the seven part values, shown only in
            ' the grid. The price uses the per-part values through DicTranslate.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            ' DicTranslate maps "<designation>_<part>" to the value text, with "_ЗНАЧ" holding the
            ' row total. Column 5 is keyed "OR" although the database and grid call it OP, and the
            ' sums below read the OR keys. Add throws ArgumentException on a repeated key, so
            ' designations must be unique across DG_PK5_1, DG_PK5_2 and DG_PK5_3. Running the
            ' method again is unaffected, because the dictionary is new on each call.
            DicTranslate.Add("К1_TZ", matrix(index_matrix, 4))
            ' Column 5 is stored under the OR key, which summ_К2_6_OR and K1_umnogenie_OR read
            ' later.
            DicTranslate.Add("К1_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К1_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К1_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К1_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К1_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К1_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К1_ЗНАЧ", matrix(index_matrix, 3))
            ' DG_PK5_1 rows 0 to 6 are taken in order as К2 to К8 under hard-coded dictionary
            ' keys, whatever their oboznachenie cell says. Reordering that grid silently moves
            ' values to the wrong coefficient.
            index_dgv += 1
            ' index_dgv was raised from −1 to 0 just above, so this block reads DG_PK5_1 row 0.
            index_matrix += 1

            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            ' An unticked coefficient is stored as 0. The sums ignore values of 1 or less and the
            ' products ignore zeros, so an unticked row has no effect on price. A Nothing checkbox
            ' value converts to False. A Nothing in oboznachenie, koef or a ticked znach cell
            ' makes ToString throw.
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                ' The znach text is kept as typed and parsed only later by CDbl. A ticked value
                ' must therefore be a number in the current culture's format, or the row total and
                ' the sums throw.
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' К2 is copied into all seven part columns.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            ' Example: a ticked К2 of 1.2 gives a row total of 7 × 1.2 = 8.4.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К2_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К2_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К2_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К2_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К2_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К2_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К2_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К2_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' index_dgv is now 1, so К3 comes from DG_PK5_1 row 1.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            ' К3 counts only when it is ticked and the value in DG_Fact4 row 3, the one looked up
            ' for support of ТС, begins with one of the listed numerals. Only the first two
            ' characters of that value are compared. When К3 applies, it affects only the ТЗ
            ' column.
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value And (Mid(DG_Fact4.Rows(3).Cells("znacheniya").Value, 1, 2) = "IV" Or Mid(DG_Fact4.Rows(3).Cells("znacheniya").Value, 1, 2) = "V" Or
                                                                    Mid(DG_Fact4.Rows(3).Cells("znacheniya").Value, 1, 2) = "VI" Or Mid(DG_Fact4.Rows(3).Cells("znacheniya").Value, 1, 2) = "VII") Then
                ' Example: К3 ticked at 1.1, with a row-3 value starting "IV", puts 1.1 in the ТЗ
                ' column, so only the ТЗ sum gains 0.1.
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
                matrix(index_matrix, 4) = matrix(index_matrix, 2)
            Else
                ' A ticked К3 whose row-3 value does not match is stored as 0, exactly as if it
                ' were unticked.
                matrix(index_matrix, 2) = 0
                matrix(index_matrix, 4) = 0
            End If

            matrix(index_matrix, 5) = 0
            matrix(index_matrix, 6) = 0
            matrix(index_matrix, 7) = 0
            matrix(index_matrix, 8) = 0
            matrix(index_matrix, 9) = 0
            matrix(index_matrix, 10) = 0

            ' The row total is just the ТЗ value, since every other column is 0.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К3_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К3_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К3_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К3_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К3_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К3_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К3_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К3_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' index_dgv is now 2, so К4 comes from DG_PK5_1 row 2.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' К4, like К5 and К6 below, leaves ТЗ at 0 and applies the same value to the other six
            ' parts.
            matrix(index_matrix, 4) = 0
            ' Example: К4 ticked at 1.15 adds 0.15 to each of the six non-ТЗ sums.
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            ' The total is six times the value, for example 6.9 for 1.15.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К4_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К4_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К4_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К4_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К4_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К4_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К4_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К4_ЗНАЧ", matrix(index_matrix, 3))

            index_dgv += 1
            ' index_dgv is now 3, so К5 comes from DG_PK5_1 row 3.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            matrix(index_matrix, 4) = 0
            ' К5 is spread over the same six non-ТЗ parts as К4.
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К5_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К5_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К5_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К5_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К5_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К5_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К5_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К5_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' index_dgv is now 4, so К6 comes from DG_PK5_1 row 4.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            matrix(index_matrix, 4) = 0
            ' К6 is spread over the same six non-ТЗ parts as К4 and К5.
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К6_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К6_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К6_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К6_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К6_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К6_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К6_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К6_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' index_dgv is now 5, so К7 comes from DG_PK5_1 row 5.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' К7 affects only ТО and ПО. All other parts stay at 0, so in those parts it neither
            ' adds nor reduces.
            matrix(index_matrix, 4) = 0
            matrix(index_matrix, 5) = 0
            matrix(index_matrix, 6) = 0
            matrix(index_matrix, 7) = 0
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = 0
            matrix(index_matrix, 10) = matrix(index_matrix, 2)


            ' With only two non-zero columns, the total is twice the value, for example 2.2 for
            ' 1.1.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К7_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К7_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К7_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К7_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К7_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К7_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К7_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К7_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' index_dgv is now 6, so К8 comes from DG_PK5_1 row 6, the last of the fixed К2 to К8
            ' rows.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If
            ' К8 is copied into all seven part columns, like К2.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            ' The total is seven times the value, for example 7.7 for 1.1.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add("К8_TZ", matrix(index_matrix, 4))
            DicTranslate.Add("К8_OR", matrix(index_matrix, 5))
            DicTranslate.Add("К8_OO", matrix(index_matrix, 6))
            DicTranslate.Add("К8_IO", matrix(index_matrix, 7))
            DicTranslate.Add("К8_TO", matrix(index_matrix, 8))
            DicTranslate.Add("К8_MO", matrix(index_matrix, 9))
            DicTranslate.Add("К8_PO", matrix(index_matrix, 10))
            DicTranslate.Add("К8_ЗНАЧ", matrix(index_matrix, 3))

            ' Unlike the DG_2TOU loops, this reads every row, so DG_PK5_2 must not end with an
            ' empty entry row. A Nothing cell makes ToString throw. Designations from here feed
            ' the К9 and К10 lookups in the sums below.
            For i = 0 To DG_PK5_2.Rows.Count - 1
                ' Each DG_PK5_2 row adds one matrix row, in grid order.
                index_matrix += 1
                ' The designation text becomes the key prefix exactly as written. A value such as
                ' "К9.1 " with a trailing space would therefore not match the К9.1 reads in the
                ' sums.
                matrix(index_matrix, 0) = DG_PK5_2.Rows(i).Cells("oboznachenie").Value.ToString
                matrix(index_matrix, 1) = DG_PK5_2.Rows(i).Cells("koef").Value.ToString
                If DG_PK5_2.Rows(i).Cells("vibor").Value Then
                    matrix(index_matrix, 2) = DG_PK5_2.Rows(i).Cells("znach").Value.ToString
                Else
                    matrix(index_matrix, 2) = 0
                End If
                ' The last DG_PK5_2 row counts only toward ТО. Every other row of this grid counts
                ' toward all seven parts.
                If i = DG_PK5_2.Rows.Count - 1 Then
                    ' With a one-row grid, that single row is also the last one, so it counts
                    ' toward ТО only.
                    matrix(index_matrix, 4) = 0
                    matrix(index_matrix, 5) = 0
                    matrix(index_matrix, 6) = 0
                    matrix(index_matrix, 7) = 0
                    matrix(index_matrix, 8) = matrix(index_matrix, 2)
                    matrix(index_matrix, 9) = 0
                    matrix(index_matrix, 10) = 0
                Else
                    ' Every row before the last copies its value into all seven part columns.
                    matrix(index_matrix, 4) = matrix(index_matrix, 2)
                    matrix(index_matrix, 5) = matrix(index_matrix, 2)
                    matrix(index_matrix, 6) = matrix(index_matrix, 2)
                    matrix(index_matrix, 7) = matrix(index_matrix, 2)
                    matrix(index_matrix, 8) = matrix(index_matrix, 2)
                    matrix(index_matrix, 9) = matrix(index_matrix, 2)
                    matrix(index_matrix, 10) = matrix(index_matrix, 2)
                End If

                ' The total is seven times the value for ordinary rows, and equals the value
                ' itself for the last row.
                matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

                DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
                DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
                DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
                DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
                DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
                DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
                DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
                DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))

            Next
            ' DG_PK5_3 row 0 applies to all seven parts, and rows 1 to 5 (the loop below) apply
            ' only to ТЗ and ТО. So this grid needs at least six rows.
            index_dgv = 0
            ' DG_PK5_3 starts at row 0, independently of the DG_PK5_1 position, which is restored
            ' later.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_3.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_3.Rows(index_dgv).Cells("koef").Value.ToString

            If DG_PK5_3.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_3.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If
            ' The row-0 value goes into all seven part columns.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            ' These keys use the row's own designation, so the sums pick them up only where that
            ' text matches a key they read.
            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))



            ' Five fixed iterations read DG_PK5_3 rows 1 to 5, and each affects only the ТЗ and ТО
            ' columns.
            For i = 1 To 5
                ' index_dgv continues from 0, so the five passes read rows 1 to 5. Any row after
                ' row 5 is never read.
                index_dgv += 1
                index_matrix += 1
                matrix(index_matrix, 0) = DG_PK5_3.Rows(index_dgv).Cells("oboznachenie").Value.ToString
                matrix(index_matrix, 1) = DG_PK5_3.Rows(index_dgv).Cells("koef").Value.ToString
                If DG_PK5_3.Rows(index_dgv).Cells("vibor").Value Then
                    matrix(index_matrix, 2) = DG_PK5_3.Rows(index_dgv).Cells("znach").Value.ToString
                Else
                    matrix(index_matrix, 2) = 0
                End If
                matrix(index_matrix, 4) = matrix(index_matrix, 2)
                matrix(index_matrix, 5) = 0
                matrix(index_matrix, 6) = 0
                matrix(index_matrix, 7) = 0
                matrix(index_matrix, 8) = matrix(index_matrix, 2)
                matrix(index_matrix, 9) = 0
                matrix(index_matrix, 10) = 0

                ' The total is twice the value, since only the ТЗ and ТО columns are non-zero.
                matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

                ' Like row 0, each of these rows is keyed by its own designation. The sums see it
                ' only if the designation equals one of the names they read.
                DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
                DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
                DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
                DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
                DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
                DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
                DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
                DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))
            Next
            ' index_dgv is reset to 6, the last DG_PK5_1 row used for К8, so that the DG_PK5_1
            ' blocks after К11 continue at row 7. К11 itself comes from the reuse share, not from
            ' a grid.
            index_dgv = 6
            index_matrix += 1
            ' К11's designation is fixed, so the К11 reads in the product step always find their
            ' keys.
            matrix(index_matrix, 0) = "К11"
            matrix(index_matrix, 1) = "Проектирование АСУТП заключается в привязке ранее разработанной АСУТП (типовой, либо импортируемой, либо индивидуально разработанной) к условиям конкретного объекта управления"
            ' К11 takes over from К1 at a reuse share of 70 or more, using the same 1 − share/100
            ' formula. К1 covers 10 up to but not including 70, so at most one of them is
            ' non-zero. At a share of exactly 100 the value is 0, and since the product step skips
            ' zeros, the parts then get no reduction from К11 at all.
            If dolya_povt_isp_resh.Value >= 70 Then
                ' Examples: a share of 70 gives 0.3, 80 gives 0.2 and 95 gives 0.05.
                matrix(index_matrix, 2) = 1 - (dolya_povt_isp_resh.Value / 100)
            Else
                matrix(index_matrix, 2) = 0
            End If
            ' ТЗ, ОР, ОО and ИО take К11 unchanged.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            ' The ТО column alone is held at a floor of 0.2 when К11 is positive but below 0.2.
            ' Example: a share of 90 gives К11 = 0.1 for every part, but ТО gets 0.2. A zero К11
            ' is not floored.
            If matrix(index_matrix, 2) > 0 And matrix(index_matrix, 2) < 0.2 Then
                matrix(index_matrix, 8) = 0.2
            Else
                ' For a share of 70 to 80, К11 is 0.2 or more, and ТО takes it unchanged like the
                ' other parts.
                matrix(index_matrix, 8) = matrix(index_matrix, 2)
            End If
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            ' Example: a share of 90 gives 0.1 in six columns and 0.2 in ТО, for a total of 0.8.
            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            ' The keys are always К11_TZ to К11_PO, and each of the seven product blocks below
            ' reads its own one.
            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))


            ' DG_PK5_1 resumes at row 7 because index_dgv was set to 6 just above. Rows 7 to 11
            ' are stored under their own oboznachenie text. The coefficient sums read these keys
            ' as К12 to К16, so those rows must carry exactly those designations.
            index_dgv += 1
            ' This is DG_PK5_1 row 7, which the sums read as К12. Its value is copied into all
            ' seven columns, so in every part it either adds (above 1) or multiplies (below 1).
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' Row 8, read as К13 by the sums, is also copied into all seven part columns.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))

            index_dgv += 1
            ' Row 9 is the one the sums read as К14.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' The row read as К14 counts toward ТО only, so in the other six sums its test always
            ' sees 0.
            matrix(index_matrix, 4) = 0
            matrix(index_matrix, 5) = 0
            matrix(index_matrix, 6) = 0
            matrix(index_matrix, 7) = 0
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = 0
            matrix(index_matrix, 10) = 0

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' Row 10 is the one the sums read as К15.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' The row read as К15 leaves ТЗ at 0 and spreads over the other six parts, like К4 to
            ' К6.
            matrix(index_matrix, 4) = 0
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))


            index_dgv += 1
            ' Row 11, read as К16, is the last DG_PK5_1 row used, so DG_PK5_1 needs at least
            ' twelve rows.
            index_matrix += 1
            matrix(index_matrix, 0) = DG_PK5_1.Rows(index_dgv).Cells("oboznachenie").Value.ToString
            matrix(index_matrix, 1) = DG_PK5_1.Rows(index_dgv).Cells("koef").Value.ToString
            If DG_PK5_1.Rows(index_dgv).Cells("vibor").Value Then
                matrix(index_matrix, 2) = DG_PK5_1.Rows(index_dgv).Cells("znach").Value.ToString
            Else
                matrix(index_matrix, 2) = 0
            End If

            ' К16 is copied into all seven part columns.
            matrix(index_matrix, 4) = matrix(index_matrix, 2)
            matrix(index_matrix, 5) = matrix(index_matrix, 2)
            matrix(index_matrix, 6) = matrix(index_matrix, 2)
            matrix(index_matrix, 7) = matrix(index_matrix, 2)
            matrix(index_matrix, 8) = matrix(index_matrix, 2)
            matrix(index_matrix, 9) = matrix(index_matrix, 2)
            matrix(index_matrix, 10) = matrix(index_matrix, 2)

            matrix(index_matrix, 3) = CDbl(matrix(index_matrix, 4)) + CDbl(matrix(index_matrix, 5)) + CDbl(matrix(index_matrix, 6)) + CDbl(matrix(index_matrix, 7)) + CDbl(matrix(index_matrix, 8)) + CDbl(matrix(index_matrix, 9)) + CDbl(matrix(index_matrix, 10))

            DicTranslate.Add(matrix(index_matrix, 0) & "_TZ", matrix(index_matrix, 4))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OR", matrix(index_matrix, 5))
            DicTranslate.Add(matrix(index_matrix, 0) & "_OO", matrix(index_matrix, 6))
            DicTranslate.Add(matrix(index_matrix, 0) & "_IO", matrix(index_matrix, 7))
            DicTranslate.Add(matrix(index_matrix, 0) & "_TO", matrix(index_matrix, 8))
            DicTranslate.Add(matrix(index_matrix, 0) & "_MO", matrix(index_matrix, 9))
            DicTranslate.Add(matrix(index_matrix, 0) & "_PO", matrix(index_matrix, 10))
            DicTranslate.Add(matrix(index_matrix, 0) & "_ЗНАЧ", matrix(index_matrix, 3))

            ' All database reads are done by this point. What follows works only on matrix,
            ' DicTranslate and the form fields.
            access_bd.connect_close()
        Else
            ' On a failed connection the method returns before touching DG_6proekt or any text
            ' box, so they keep the results of the previous run.
            Exit Sub
        End If

        ' These totals are filled while the grid is written below, from the Ф rows only.
        Dim sum_rab_tz As Double = 0
        ' The seven totals start at 0 and grow as each Ф row is written to the grid. Rows that
        ' fail the Ф test leave them unchanged.
        Dim sum_rab_op As Double = 0
        Dim sum_rab_oo As Double = 0
        Dim sum_rab_io As Double = 0
        Dim sum_rab_to As Double = 0
        Dim sum_rab_mo As Double = 0
        Dim sum_rab_po As Double = 0

        ' Additive coefficients are combined as 1 plus the excess over 1 of each one, and only
        ' values above 1 count. Unticked rows (0) and values of 1 or less add nothing here.
        ' Example: К2 = 1.2, К8 = 1.15 and everything else 0 or 1 give 1 + 0.2 + 0.15 = 1.35.
        ' Every key read below must exist in DicTranslate, because the Dictionary indexer throws
        ' KeyNotFoundException on a missing key. That includes К9.1 to К9.6, К10.1 to К10.6 and
        ' К12 to К16, whose names come from the grid designations.
        Dim summ_К2_6 As Double = 1
        ' In the ТЗ column, К4 to К7 always hold 0, as do DG_PK5_1 rows 9 and 10 (read as К14 and
        ' К15), so their tests here never pass.
        If CDbl(DicTranslate("К2_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К2_TZ")) - 1)
        End If
        ' К3 can reach only this ТЗ sum, because its other six columns are always 0.
        If CDbl(DicTranslate("К3_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К3_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К4_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К4_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К5_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К5_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К6_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К6_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К7_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К7_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К8_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К8_TZ")) - 1)
        End If

        ' These six keys come from grid designations. If one of them is DG_PK5_2's last row, it
        ' holds 0 here because that row counts toward ТО only.
        If CDbl(DicTranslate("К9.1_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.1_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.2_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.3_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.4_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.5_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К9.6_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.1_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.1_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.2_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.3_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.4_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.5_TZ")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К10.6_TZ")) - 1)
        End If

        If CDbl(DicTranslate("К12_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К12_TZ")) - 1)
        End If

        ' К13 comes from DG_PK5_1 row 8 and holds the same value in all seven columns.
        If CDbl(DicTranslate("К13_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К13_TZ")) - 1)
        End If

        If CDbl(DicTranslate("К14_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К14_TZ")) - 1)
        End If

        If CDbl(DicTranslate("К15_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К15_TZ")) - 1)
        End If

        ' К16 closes the additive list. К1 and К11 never enter it and are used only as factors
        ' below.
        If CDbl(DicTranslate("К16_TZ")) > 1 Then
            summ_К2_6 = summ_К2_6 + (CDbl(DicTranslate("К16_TZ")) - 1)
        End If

        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_tz As Double = 1
        ' К1 and К11 are reduction factors and are multiplied in only when positive. A 0 means
        ' "does not apply" and leaves the product at 1 rather than zeroing it. К1 and К11 cannot
        ' both be positive, because their share ranges do not overlap. Example: a share of 40
        ' gives К1 = 0.6, and with the 1.35 sum above Кч = 1.35 × 0.6 = 0.81.
        If CDbl(DicTranslate("К1_TZ")) > 0 Then
            ' With a share below 10, both К1 and К11 are 0, the product stays 1, and Кч equals the
            ' sum alone.
            K1_umnogenie_tz *= CDbl(DicTranslate("К1_TZ"))
        End If
        If CDbl(DicTranslate("К11_TZ")) > 0 Then
            K1_umnogenie_tz *= CDbl(DicTranslate("К11_TZ"))
        End If
        ' К12 plays two roles. Above 1 it was already added to the sum at the К12 step above.
        ' Strictly between 0 and 1 it is multiplied in here as a reduction. Exactly 1, or 0 when
        ' unticked, changes nothing in either place.
        If 0 < CDbl(DicTranslate("К12_TZ")) And CDbl(DicTranslate("К12_TZ")) < 1 Then
            ' Example: К12 ticked at 0.9 multiplies this factor by 0.9, so with a share of 40 it
            ' becomes 0.6 × 0.9 = 0.54.
            K1_umnogenie_tz *= CDbl(DicTranslate("К12_TZ"))
        End If
        ' With nothing ticked and a share below 10, both the sum and the product stay 1, so Кч_ТЗ
        ' is 1.
        Dim Kch_tz As Double = summ_К2_6 * K1_umnogenie_tz

        ' Same rule as the ТЗ block, over the _OR keys (column 5).
        Dim summ_К2_6_OR As Double = 1
        ' Column 5 receives К2 to К16 by the same spread rules. К3, К7 and the row read as К14
        ' always hold 0 here.
        If CDbl(DicTranslate("К2_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К2_OR")) - 1)
        End If
        ' К3 is always 0 in ОР, so this test never passes.
        If CDbl(DicTranslate("К3_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К3_OR")) - 1)
        End If
        If CDbl(DicTranslate("К4_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К4_OR")) - 1)
        End If
        If CDbl(DicTranslate("К5_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К5_OR")) - 1)
        End If
        If CDbl(DicTranslate("К6_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К6_OR")) - 1)
        End If
        ' К7 is 0 outside ТО and ПО, so this test never passes.
        If CDbl(DicTranslate("К7_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К7_OR")) - 1)
        End If
        If CDbl(DicTranslate("К8_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К8_OR")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.1_OR")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.2_OR")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.3_OR")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.4_OR")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.5_OR")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К9.6_OR")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.1_OR")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.2_OR")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.3_OR")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.4_OR")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.5_OR")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К10.6_OR")) - 1)
        End If

        If CDbl(DicTranslate("К12_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К12_OR")) - 1)
        End If

        If CDbl(DicTranslate("К13_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К13_OR")) - 1)
        End If

        ' The row read as К14 counts toward ТО only, so it is 0 here.
        If CDbl(DicTranslate("К14_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К14_OR")) - 1)
        End If

        If CDbl(DicTranslate("К15_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К15_OR")) - 1)
        End If

        If CDbl(DicTranslate("К16_OR")) > 1 Then
            summ_К2_6_OR = summ_К2_6_OR + (CDbl(DicTranslate("К16_OR")) - 1)
        End If

        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_OR As Double = 1
        If CDbl(DicTranslate("К1_OR")) > 0 Then
            ' К1 holds the same value in all seven columns, so this factor equals the one used for
            ' ТЗ.
            K1_umnogenie_OR *= CDbl(DicTranslate("К1_OR"))
        End If
        If CDbl(DicTranslate("К11_OR")) > 0 Then
            ' Unlike ТО, the ОР column takes К11 without the 0.2 floor.
            K1_umnogenie_OR *= CDbl(DicTranslate("К11_OR"))
        End If
        If 0 < CDbl(DicTranslate("К12_OR")) And CDbl(DicTranslate("К12_OR")) < 1 Then
            K1_umnogenie_OR *= CDbl(DicTranslate("К12_OR"))
        End If
        ' Example: only К4 ticked at 1.2, with a share below 10, gives Кч_ОР = 1.2 while Кч_ТЗ
        ' stays 1.
        Dim Kch_OR As Double = summ_К2_6_OR * K1_umnogenie_OR

        ' Same rule as the ТЗ block, over the _OO keys.
        Dim summ_К2_6_OO As Double = 1
        If CDbl(DicTranslate("К2_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К2_OO")) - 1)
        End If
        ' К3 is always 0 in ОО, so this test never passes.
        If CDbl(DicTranslate("К3_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К3_OO")) - 1)
        End If
        If CDbl(DicTranslate("К4_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К4_OO")) - 1)
        End If
        If CDbl(DicTranslate("К5_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К5_OO")) - 1)
        End If
        If CDbl(DicTranslate("К6_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К6_OO")) - 1)
        End If
        ' К7 is always 0 in ОО, so this test never passes.
        If CDbl(DicTranslate("К7_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К7_OO")) - 1)
        End If
        If CDbl(DicTranslate("К8_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К8_OO")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.1_OO")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.2_OO")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.3_OO")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.4_OO")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.5_OO")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К9.6_OO")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.1_OO")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.2_OO")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.3_OO")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.4_OO")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.5_OO")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К10.6_OO")) - 1)
        End If

        If CDbl(DicTranslate("К12_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К12_OO")) - 1)
        End If

        If CDbl(DicTranslate("К13_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К13_OO")) - 1)
        End If

        ' The row read as К14 is 0 in ОО.
        If CDbl(DicTranslate("К14_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К14_OO")) - 1)
        End If

        If CDbl(DicTranslate("К15_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К15_OO")) - 1)
        End If

        If CDbl(DicTranslate("К16_OO")) > 1 Then
            summ_К2_6_OO = summ_К2_6_OO + (CDbl(DicTranslate("К16_OO")) - 1)
        End If

        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_OO As Double = 1
        If CDbl(DicTranslate("К1_OO")) > 0 Then
            K1_umnogenie_OO *= CDbl(DicTranslate("К1_OO"))
        End If
        If CDbl(DicTranslate("К11_OO")) > 0 Then
            K1_umnogenie_OO *= CDbl(DicTranslate("К11_OO"))
        End If
        If 0 < CDbl(DicTranslate("К12_OO")) And CDbl(DicTranslate("К12_OO")) < 1 Then
            K1_umnogenie_OO *= CDbl(DicTranslate("К12_OO"))
        End If
        ' Example: К2 ticked at 1.2 and К15 at 1.1, with a share below 10, give Кч_ОО = 1 + 0.2 +
        ' 0.1 = 1.3.
        Dim Kch_OO As Double = summ_К2_6_OO * K1_umnogenie_OO

        ' Same rule as the ТЗ block, over the _IO keys.
        Dim summ_К2_6_IO As Double = 1
        If CDbl(DicTranslate("К2_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К2_IO")) - 1)
        End If
        ' К3 is always 0 in ИО, so this test never passes.
        If CDbl(DicTranslate("К3_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К3_IO")) - 1)
        End If
        If CDbl(DicTranslate("К4_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К4_IO")) - 1)
        End If
        If CDbl(DicTranslate("К5_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К5_IO")) - 1)
        End If
        If CDbl(DicTranslate("К6_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К6_IO")) - 1)
        End If
        ' К7 is always 0 in ИО, so this test never passes.
        If CDbl(DicTranslate("К7_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К7_IO")) - 1)
        End If
        If CDbl(DicTranslate("К8_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К8_IO")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.1_IO")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.2_IO")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.3_IO")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.4_IO")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.5_IO")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К9.6_IO")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.1_IO")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.2_IO")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.3_IO")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.4_IO")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.5_IO")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К10.6_IO")) - 1)
        End If

        If CDbl(DicTranslate("К12_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К12_IO")) - 1)
        End If

        If CDbl(DicTranslate("К13_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К13_IO")) - 1)
        End If

        ' The row read as К14 is 0 in ИО.
        If CDbl(DicTranslate("К14_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К14_IO")) - 1)
        End If

        If CDbl(DicTranslate("К15_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К15_IO")) - 1)
        End If

        If CDbl(DicTranslate("К16_IO")) > 1 Then
            summ_К2_6_IO = summ_К2_6_IO + (CDbl(DicTranslate("К16_IO")) - 1)
        End If


        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_IO As Double = 1
        If CDbl(DicTranslate("К1_IO")) > 0 Then
            K1_umnogenie_IO *= CDbl(DicTranslate("К1_IO"))
        End If
        If CDbl(DicTranslate("К11_IO")) > 0 Then
            K1_umnogenie_IO *= CDbl(DicTranslate("К11_IO"))
        End If
        If 0 < CDbl(DicTranslate("К12_IO")) And CDbl(DicTranslate("К12_IO")) < 1 Then
            K1_umnogenie_IO *= CDbl(DicTranslate("К12_IO"))
        End If
        ' Example: a share of 80 gives К11 = 0.2, so with an additive sum of 1, Кч_ИО is 0.2.
        Dim Kch_IO As Double = summ_К2_6_IO * K1_umnogenie_IO

        ' Same rule as the ТЗ block, over the _TO keys. Here К11 may carry the 0.2 floor.
        Dim summ_К2_6_TO As Double = 1
        ' ТО is the column in which К7, the row read as К14, DG_PK5_3 rows 1 to 5 and the last
        ' DG_PK5_2 row can all carry values.
        If CDbl(DicTranslate("К2_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К2_TO")) - 1)
        End If
        ' К3 is always 0 in ТО, so this test never passes.
        If CDbl(DicTranslate("К3_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К3_TO")) - 1)
        End If
        If CDbl(DicTranslate("К4_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К4_TO")) - 1)
        End If
        If CDbl(DicTranslate("К5_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К5_TO")) - 1)
        End If
        If CDbl(DicTranslate("К6_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К6_TO")) - 1)
        End If
        ' К7 does count toward ТО. For example, 1.1 adds 0.1 here.
        If CDbl(DicTranslate("К7_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К7_TO")) - 1)
        End If
        If CDbl(DicTranslate("К8_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К8_TO")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.1_TO")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.2_TO")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.3_TO")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.4_TO")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.5_TO")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К9.6_TO")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.1_TO")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.2_TO")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.3_TO")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.4_TO")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.5_TO")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К10.6_TO")) - 1)
        End If

        If CDbl(DicTranslate("К12_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К12_TO")) - 1)
        End If

        If CDbl(DicTranslate("К13_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К13_TO")) - 1)
        End If

        ' The row read as К14 can add to this sum and to no other.
        If CDbl(DicTranslate("К14_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К14_TO")) - 1)
        End If

        If CDbl(DicTranslate("К15_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К15_TO")) - 1)
        End If

        If CDbl(DicTranslate("К16_TO")) > 1 Then
            summ_К2_6_TO = summ_К2_6_TO + (CDbl(DicTranslate("К16_TO")) - 1)
        End If

        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_TO As Double = 1
        If CDbl(DicTranslate("К1_TO")) > 0 Then
            K1_umnogenie_TO *= CDbl(DicTranslate("К1_TO"))
        End If
        If CDbl(DicTranslate("К11_TO")) > 0 Then
            ' At a share of 90 this multiplies by the floored 0.2, while the other six parts
            ' multiply by 0.1.
            K1_umnogenie_TO *= CDbl(DicTranslate("К11_TO"))
        End If
        If 0 < CDbl(DicTranslate("К12_TO")) And CDbl(DicTranslate("К12_TO")) < 1 Then
            K1_umnogenie_TO *= CDbl(DicTranslate("К12_TO"))
        End If
        ' Example: an additive sum of 1.1 and a share of 90 give Кч_ТО = 1.1 × 0.2 = 0.22.
        Dim Kch_TO As Double = summ_К2_6_TO * K1_umnogenie_TO

        ' Same rule as the ТЗ block, over the _MO keys.
        Dim summ_К2_6_MO As Double = 1
        If CDbl(DicTranslate("К2_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К2_MO")) - 1)
        End If
        ' К3 is always 0 in МО, so this test never passes.
        If CDbl(DicTranslate("К3_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К3_MO")) - 1)
        End If
        If CDbl(DicTranslate("К4_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К4_MO")) - 1)
        End If
        If CDbl(DicTranslate("К5_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К5_MO")) - 1)
        End If
        If CDbl(DicTranslate("К6_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К6_MO")) - 1)
        End If
        ' К7 is always 0 in МО, so this test never passes.
        If CDbl(DicTranslate("К7_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К7_MO")) - 1)
        End If
        If CDbl(DicTranslate("К8_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К8_MO")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.1_MO")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.2_MO")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.3_MO")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.4_MO")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.5_MO")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К9.6_MO")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.1_MO")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.2_MO")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.3_MO")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.4_MO")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.5_MO")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К10.6_MO")) - 1)
        End If

        If CDbl(DicTranslate("К12_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К12_MO")) - 1)
        End If

        If CDbl(DicTranslate("К13_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К13_MO")) - 1)
        End If

        ' The row read as К14 is 0 in МО.
        If CDbl(DicTranslate("К14_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К14_MO")) - 1)
        End If

        If CDbl(DicTranslate("К15_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К15_MO")) - 1)
        End If

        If CDbl(DicTranslate("К16_MO")) > 1 Then
            summ_К2_6_MO = summ_К2_6_MO + (CDbl(DicTranslate("К16_MO")) - 1)
        End If


        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_MO As Double = 1
        If CDbl(DicTranslate("К1_MO")) > 0 Then
            K1_umnogenie_MO *= CDbl(DicTranslate("К1_MO"))
        End If
        If CDbl(DicTranslate("К11_MO")) > 0 Then
            K1_umnogenie_MO *= CDbl(DicTranslate("К11_MO"))
        End If
        If 0 < CDbl(DicTranslate("К12_MO")) And CDbl(DicTranslate("К12_MO")) < 1 Then
            K1_umnogenie_MO *= CDbl(DicTranslate("К12_MO"))
        End If
        ' Example: К8 ticked at 1.1 and a share of 40 give Кч_МО = 1.1 × 0.6 = 0.66.
        Dim Kch_MO As Double = summ_К2_6_MO * K1_umnogenie_MO

        ' Same rule as the ТЗ block, over the _PO keys.
        Dim summ_К2_6_PO As Double = 1
        If CDbl(DicTranslate("К2_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К2_PO")) - 1)
        End If
        ' К3 is always 0 in ПО, so this test never passes.
        If CDbl(DicTranslate("К3_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К3_PO")) - 1)
        End If
        If CDbl(DicTranslate("К4_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К4_PO")) - 1)
        End If
        If CDbl(DicTranslate("К5_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К5_PO")) - 1)
        End If
        If CDbl(DicTranslate("К6_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К6_PO")) - 1)
        End If
        ' К7 counts toward ПО, the second of its two columns.
        If CDbl(DicTranslate("К7_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К7_PO")) - 1)
        End If
        If CDbl(DicTranslate("К8_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К8_PO")) - 1)
        End If

        If CDbl(DicTranslate("К9.1_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.1_PO")) - 1)
        End If
        If CDbl(DicTranslate("К9.2_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.2_PO")) - 1)
        End If
        If CDbl(DicTranslate("К9.3_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.3_PO")) - 1)
        End If
        If CDbl(DicTranslate("К9.4_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.4_PO")) - 1)
        End If
        If CDbl(DicTranslate("К9.5_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.5_PO")) - 1)
        End If
        If CDbl(DicTranslate("К9.6_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К9.6_PO")) - 1)
        End If

        If CDbl(DicTranslate("К10.1_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.1_PO")) - 1)
        End If
        If CDbl(DicTranslate("К10.2_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.2_PO")) - 1)
        End If
        If CDbl(DicTranslate("К10.3_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.3_PO")) - 1)
        End If
        If CDbl(DicTranslate("К10.4_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.4_PO")) - 1)
        End If
        If CDbl(DicTranslate("К10.5_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.5_PO")) - 1)
        End If
        If CDbl(DicTranslate("К10.6_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К10.6_PO")) - 1)
        End If

        If CDbl(DicTranslate("К12_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К12_PO")) - 1)
        End If

        If CDbl(DicTranslate("К13_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К13_PO")) - 1)
        End If

        ' The row read as К14 is 0 in ПО.
        If CDbl(DicTranslate("К14_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К14_PO")) - 1)
        End If

        If CDbl(DicTranslate("К15_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К15_PO")) - 1)
        End If

        If CDbl(DicTranslate("К16_PO")) > 1 Then
            summ_К2_6_PO = summ_К2_6_PO + (CDbl(DicTranslate("К16_PO")) - 1)
        End If


        'Дальше идет перемножение коэффициентов
        'столбец коэффициентов 1 умноженный на 11 на 12 если больше 0, если 12 меньше 1 то перемножаю
        Dim K1_umnogenie_PO As Double = 1
        If CDbl(DicTranslate("К1_PO")) > 0 Then
            K1_umnogenie_PO *= CDbl(DicTranslate("К1_PO"))
        End If
        If CDbl(DicTranslate("К11_PO")) > 0 Then
            K1_umnogenie_PO *= CDbl(DicTranslate("К11_PO"))
        End If
        If 0 < CDbl(DicTranslate("К12_PO")) And CDbl(DicTranslate("К12_PO")) < 1 Then
            K1_umnogenie_PO *= CDbl(DicTranslate("К12_PO"))
        End If
        ' Кч_ПО is the last of the seven factors. Each one is written to its text box unrounded,
        ' after the grid is filled.
        Dim Kch_PO As Double = summ_К2_6_PO * K1_umnogenie_PO

        ' All columns are removed and re-added on every run, so repeated calculations start from
        ' the same eleven columns. Removal runs from last to first so the indexes stay valid.
        For i = DG_6proekt.Columns.Count - 1 To 0 Step -1

            DG_6proekt.Columns.RemoveAt(i)
        Next
        ' The fill loop addresses cells by index, so these eleven Add calls must stay in matrix
        ' column order 0 to 10.
        DG_6proekt.Columns.Add("oboznach", "Обозначение")
        DG_6proekt.Columns.Add("fac_koef", "Фактор/Коэффициент")
        DG_6proekt.Columns.Add("znach", "Значение")
        ' This column is headed Видимость but receives the row total from matrix column 3.
        DG_6proekt.Columns.Add("vidim", "Видимость")
        ' The column names use OP for ОР, like the database field, not the OR suffix of the
        ' dictionary keys.
        DG_6proekt.Columns.Add("TZ", "ТЗ")
        DG_6proekt.Columns.Add("OP", "ОР")
        DG_6proekt.Columns.Add("OO", "ОО")
        DG_6proekt.Columns.Add("IO", "ИО")
        DG_6proekt.Columns.Add("TO", "ТО")
        DG_6proekt.Columns.Add("MO", "МО")
        DG_6proekt.Columns.Add("PO", "ПО")

        ' Grid row i must be matrix row i. The cells are addressed by the loop index right after
        ' Rows.Add, so the grid must hold no data rows when the loop starts.
        For datagridview_index = 0 To index_matrix
            ' datagridview_index runs up to index_matrix, the last filled matrix row, so every row
            ' written by the steps above is shown exactly once.
            DG_6proekt.Rows.Add()
            ' The grid receives the matrix strings unchanged, so numbers appear in the current
            ' culture's format, for example 0.6 or 0,6.
            DG_6proekt.Rows(datagridview_index).Cells(0).Value = matrix(datagridview_index, 0)
            DG_6proekt.Rows(datagridview_index).Cells(1).Value = matrix(datagridview_index, 1)
            DG_6proekt.Rows(datagridview_index).Cells(2).Value = matrix(datagridview_index, 2)
            DG_6proekt.Rows(datagridview_index).Cells(3).Value = matrix(datagridview_index, 3)
            DG_6proekt.Rows(datagridview_index).Cells(4).Value = matrix(datagridview_index, 4)
            DG_6proekt.Rows(datagridview_index).Cells(5).Value = matrix(datagridview_index, 5)
            DG_6proekt.Rows(datagridview_index).Cells(6).Value = matrix(datagridview_index, 6)
            DG_6proekt.Rows(datagridview_index).Cells(7).Value = matrix(datagridview_index, 7)
            DG_6proekt.Rows(datagridview_index).Cells(8).Value = matrix(datagridview_index, 8)
            DG_6proekt.Rows(datagridview_index).Cells(9).Value = matrix(datagridview_index, 9)
            DG_6proekt.Rows(datagridview_index).Cells(10).Value = matrix(datagridview_index, 10)
            ' Only rows whose designation starts with Ф are summed into base labour. К rows are
            ' coefficients and reach the price only through Кч. A database factor whose
            ' designation starts with any other letter would be shown in the grid but not priced.
            If Mid(matrix(datagridview_index, 0), 1, 1) = "Ф" Then
                ' CDbl re-reads the scores from text. Ф3 to Ф10 scores are whole numbers, while
                ' DG_Fact4 scores are the database values as text and may carry fractions.
                sum_rab_tz += CDbl(matrix(datagridview_index, 4))
                sum_rab_op += CDbl(matrix(datagridview_index, 5))
                sum_rab_oo += CDbl(matrix(datagridview_index, 6))
                sum_rab_io += CDbl(matrix(datagridview_index, 7))
                sum_rab_to += CDbl(matrix(datagridview_index, 8))
                sum_rab_mo += CDbl(matrix(datagridview_index, 9))
                sum_rab_po += CDbl(matrix(datagridview_index, 10))
            End If
        Next

        ' Each Кобч total is the sum of the ticked document weights for one part. With no ticked
        ' documents it stays 0, which zeroes that part's base labour and contract price.
        Dim kobch_tz, kobch_op, kobch_oo, kobch_io, kobch_to, kobch_mo, kobch_po As Double
        ' The accumulators start at 0, and the loop below only adds to them.
        kobch_tz = 0
        kobch_op = 0
        kobch_oo = 0
        kobch_io = 0
        kobch_to = 0
        kobch_mo = 0
        kobch_po = 0
        ' For each ticked document, its weight ves is added to the part named in chast_proekt_dok.
        ' The names must match these strings exactly; any other text is ignored. Example: ticked
        ' ТЗ documents weighing 0.3 and 0.2 give Кобч_ТЗ = 0.5, which later halves Цинф_ТЗ. The
        ' Кобч fields show the totals rounded to 2 decimals, and the contract price multiplies by
        ' that shown text.
        For i = 0 To DG_3SP.Rows.Count - 1

            ' Only ticked razrab_dok rows count. A Nothing cell converts to False, so that row is
            ' skipped.
            If DG_3SP.Rows(i).Cells("razrab_dok").Value Then
                ' A ticked row must name its part, because a Nothing chast_proekt_dok makes
                ' ToString throw.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Предпроектная часть" Then
                    ' The weight is parsed with CDbl in the current culture, so it must be numeric
                    ' whenever the row is ticked.
                    kobch_tz += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If

                ' Documents of this part add to the ОР total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Общесистемные решения" Then
                    kobch_op += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
                ' Documents of this part add to the ОО total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Организационное обеспечение" Then
                    kobch_oo += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
                ' Documents of this part add to the ИО total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Информационное обеспечение" Then
                    kobch_io += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
                ' Documents of this part add to the ТО total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Техническое обеспечение" Then
                    kobch_to += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
                ' Documents of this part add to the МО total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Математическое обеспечение" Then
                    kobch_mo += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
                ' Documents of this part add to the ПО total. A ticked document whose part name
                ' matches none of the seven strings adds to no total.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Программное обеспечение" Then
                    kobch_po += CDbl(DG_3SP.Rows(i).Cells("ves").Value)
                End If
            End If

        Next
        Кобч_ТЗ.Text = Format(Math.Round(kobch_tz, 2), "#,##0.00")
        Кобч_ОР.Text = Format(Math.Round(kobch_op, 2), "#,##0.00")
        Кобч_ОО.Text = Format(Math.Round(kobch_oo, 2), "#,##0.00")
        Кобч_ИО.Text = Format(Math.Round(kobch_io, 2), "#,##0.00")
        Кобч_ТО.Text = Format(Math.Round(kobch_to, 2), "#,##0.00")
        Кобч_МО.Text = Format(Math.Round(kobch_mo, 2), "#,##0.00")
        Кобч_ПО.Text = Format(Math.Round(kobch_po, 2), "#,##0.00")

        ' A part with no ticked documents (Кобч 0) gets base labour 0. Its whole price chain is
        ' then 0, whatever its factor scores, and its labour is also kept out of Бч_Знач.
        If kobch_tz = 0 Then
            Бч_ТЗ.Text = 0
        Else
            Бч_ТЗ.Text = sum_rab_tz
        End If
        ' Same rule for ОР. With Кобч_ОР at 0, Бч_ОР is 0 and every stage of its price chain gives
        ' 0.
        If kobch_op = 0 Then
            Бч_ОР.Text = 0
        Else
            Бч_ОР.Text = sum_rab_op
        End If

        ' Same rule for ОО. Example: a Ф column sum of 12 with Кобч_ОО of 0.4 keeps Бч_ОО at 12.
        If kobch_oo = 0 Then
            Бч_ОО.Text = 0
        Else
            Бч_ОО.Text = sum_rab_oo
        End If

        ' Same rule for ИО. Base labour is zeroed only when the Кобч total is exactly 0, not
        ' merely small.
        If kobch_io = 0 Then
            Бч_ИО.Text = 0
        Else
            Бч_ИО.Text = sum_rab_io
        End If

        ' Same rule for ТО. The test uses the unrounded total, so a weight of 0.004 keeps the
        ' labour even though Кобч_ТО shows 0.00.
        If kobch_to = 0 Then
            Бч_ТО.Text = 0
        Else
            Бч_ТО.Text = sum_rab_to
        End If

        ' Same rule for МО. The labour written here is what Цбч_МО multiplies by Sч_МО.
        If kobch_mo = 0 Then
            Бч_МО.Text = 0
        Else
            Бч_МО.Text = sum_rab_mo
        End If

        ' Base labour per part is the raw column total of the Ф rows, written unformatted. Бч_Знач
        ' adds the seven parts back from their text. The price chain that follows rounds each
        ' stage to cents with Math.Round, which with no mode rounds halves to even (0.125 becomes
        ' 0.12). VAT is a fixed 18%. Because ИТОГО_Знач already has whole cents, the total with
        ' VAT equals ИТОГО_Знач + НДС apart from floating-point error.
        If kobch_po = 0 Then
            Бч_ПО.Text = 0
        Else
            Бч_ПО.Text = sum_rab_po
        End If

        Бч_Знач.Text = CDbl(Бч_ТЗ.Text) + CDbl(Бч_ОР.Text) + CDbl(Бч_ОО.Text) + CDbl(Бч_ИО.Text) + CDbl(Бч_ТО.Text) + CDbl(Бч_МО.Text) + CDbl(Бч_ПО.Text)

        Кч_ТЗ.Text = Kch_tz
        Кч_ОР.Text = Kch_OR
        Кч_ОО.Text = Kch_OO
        Кч_ИО.Text = Kch_IO
        Кч_ТО.Text = Kch_TO
        Кч_МО.Text = Kch_MO
        Кч_ПО.Text = Kch_PO
        Цбч_ТЗ.Text = Format(CDbl(Бч_ТЗ.Text) * Sч_ТЗ.Text, "#,##0.00")
        Цбч_ОР.Text = Format(CDbl(Бч_ОР.Text) * Sч_ОР.Text, "#,##0.00")
        Цбч_ОО.Text = Format(CDbl(Бч_ОО.Text) * Sч_ОО.Text, "#,##0.00")
        Цбч_ИО.Text = Format(CDbl(Бч_ИО.Text) * Sч_ИО.Text, "#,##0.00")
        Цбч_ТО.Text = Format(CDbl(Бч_ТО.Text) * Sч_ТО.Text, "#,##0.00")
        Цбч_МО.Text = Format(CDbl(Бч_МО.Text) * Sч_МО.Text, "#,##0.00")
        Цбч_ПО.Text = Format(CDbl(Бч_ПО.Text) * Sч_ПО.Text, "#,##0.00")
        Цбч_Знач.Text = Format(CDbl(Цбч_ТЗ.Text) + CDbl(Цбч_ОР.Text) + CDbl(Цбч_ОО.Text) + CDbl(Цбч_ИО.Text) + CDbl(Цбч_ТО.Text) + CDbl(Цбч_МО.Text) + CDbl(Цбч_ПО.Text), "#,##0.00")
        Цкч_ТЗ.Text = Format(CDbl(Кч_ТЗ.Text) * Цбч_ТЗ.Text, "#,##0.00")
        Цкч_ОР.Text = Format(CDbl(Кч_ОР.Text) * Цбч_ОР.Text, "#,##0.00")
        Цкч_ОО.Text = Format(CDbl(Кч_ОО.Text) * Цбч_ОО.Text, "#,##0.00")
        Цкч_ИО.Text = Format(CDbl(Кч_ИО.Text) * Цбч_ИО.Text, "#,##0.00")
        Цкч_ТО.Text = Format(CDbl(Кч_ТО.Text) * Цбч_ТО.Text, "#,##0.00")
        Цкч_МО.Text = Format(CDbl(Кч_МО.Text) * Цбч_МО.Text, "#,##0.00")
        Цкч_ПО.Text = Format(CDbl(Кч_ПО.Text) * Цбч_ПО.Text, "#,##0.00")
        Цкч_Знач.Text = Format(CDbl(Цкч_ТЗ.Text) + CDbl(Цкч_ОР.Text) + CDbl(Цкч_ОО.Text) + CDbl(Цкч_ИО.Text) + CDbl(Цкч_ТО.Text) + CDbl(Цкч_МО.Text) + CDbl(Цкч_ПО.Text), "#,##0.00")
        Цинф_ТЗ.Text = Format(CDbl(Цкч_ТЗ.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_ОР.Text = Format(CDbl(Цкч_ОР.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_ОО.Text = Format(CDbl(Цкч_ОО.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_ИО.Text = Format(CDbl(Цкч_ИО.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_ТО.Text = Format(CDbl(Цкч_ТО.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_МО.Text = Format(CDbl(Цкч_МО.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_ПО.Text = Format(CDbl(Цкч_ПО.Text) * Кинф_Знач.Text, "#,##0.00")
        Цинф_Знач.Text = Format(CDbl(Цинф_ТЗ.Text) + CDbl(Цинф_ОР.Text) + CDbl(Цинф_ОО.Text) + CDbl(Цинф_ИО.Text) + CDbl(Цинф_ТО.Text) + CDbl(Цинф_МО.Text) + CDbl(Цинф_ПО.Text), "#,##0.00")
        Цдог_ч_ТЗ.Text = Format(Math.Round(CDbl(Цинф_ТЗ.Text) * Кобч_ТЗ.Text, 2), "#,##0.00")
        Цдог_ч_ОР.Text = Format(Math.Round(CDbl(Цинф_ОР.Text) * Кобч_ОР.Text, 2), "#,##0.00")
        Цдог_ч_ОО.Text = Format(Math.Round(CDbl(Цинф_ОО.Text) * Кобч_ОО.Text, 2), "#,##0.00")
        Цдог_ч_ИО.Text = Format(Math.Round(CDbl(Цинф_ИО.Text) * Кобч_ИО.Text, 2), "#,##0.00")
        Цдог_ч_ТО.Text = Format(Math.Round(CDbl(Цинф_ТО.Text) * Кобч_ТО.Text, 2), "#,##0.00")
        Цдог_ч_МО.Text = Format(Math.Round(CDbl(Цинф_МО.Text) * Кобч_МО.Text, 2), "#,##0.00")
        Цдог_ч_ПО.Text = Format(Math.Round(CDbl(Цинф_ПО.Text) * Кобч_ПО.Text, 2), "#,##0.00")
        Цдог_ч_Знач.Text = Format(CDbl(Цдог_ч_ТЗ.Text) + CDbl(Цдог_ч_ОР.Text) + CDbl(Цдог_ч_ОО.Text) + CDbl(Цдог_ч_ИО.Text) + CDbl(Цдог_ч_ТО.Text) + CDbl(Цдог_ч_МО.Text) + CDbl(Цдог_ч_ПО.Text), "#,##0.00")
        'Вычисляем коэф. стадийности
        If stad_proektir.Text = "Одностадийное" Then
            Кст_Знач.Text = Format(0.8, "#,##0.00")
        Else
            Кст_Знач.Text = Format(1, "#,##0.00")
        End If
        Кст_ОР.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Кст_ОО.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Кст_ИО.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Кст_ТО.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Кст_МО.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Кст_ПО.Text = Format(CDbl(Кст_Знач.Text), "#,##0.00")
        Цдог_ст_ТЗ.Text = Format(Math.Round(CDbl(Цдог_ч_ТЗ.Text) * Кст_ТЗ.Text, 2), "#,##0.00")
        Цдог_ст_ОР.Text = Format(Math.Round(CDbl(Цдог_ч_ОР.Text) * Кст_ОР.Text, 2), "#,##0.00")
        Цдог_ст_ОО.Text = Format(Math.Round(CDbl(Цдог_ч_ОО.Text) * Кст_ОО.Text, 2), "#,##0.00")
        Цдог_ст_ИО.Text = Format(Math.Round(CDbl(Цдог_ч_ИО.Text) * Кст_ИО.Text, 2), "#,##0.00")
        Цдог_ст_ТО.Text = Format(Math.Round(CDbl(Цдог_ч_ТО.Text) * Кст_ТО.Text, 2), "#,##0.00")
        Цдог_ст_МО.Text = Format(Math.Round(CDbl(Цдог_ч_МО.Text) * Кст_МО.Text, 2), "#,##0.00")
        Цдог_ст_ПО.Text = Format(Math.Round(CDbl(Цдог_ч_ПО.Text) * Кст_ПО.Text, 2), "#,##0.00")
        Цдог_ст_Знач.Text = Format(CDbl(Цдог_ст_ТЗ.Text) + CDbl(Цдог_ст_ОР.Text) + CDbl(Цдог_ст_ОО.Text) + CDbl(Цдог_ст_ИО.Text) + CDbl(Цдог_ст_ТО.Text) + CDbl(Цдог_ст_МО.Text) + CDbl(Цдог_ст_ПО.Text), "#,##0.00")
        ИТОГО_ТЗ.Text = Format(Math.Round(CDbl(Цдог_ст_ТЗ.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_ОР.Text = Format(Math.Round(CDbl(Цдог_ст_ОР.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_ОО.Text = Format(Math.Round(CDbl(Цдог_ст_ОО.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_ИО.Text = Format(Math.Round(CDbl(Цдог_ст_ИО.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_ТО.Text = Format(Math.Round(CDbl(Цдог_ст_ТО.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_МО.Text = Format(Math.Round(CDbl(Цдог_ст_МО.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_ПО.Text = Format(Math.Round(CDbl(Цдог_ст_ПО.Text) * Кдог_з_Знач.Text, 2), "#,##0.00")
        ИТОГО_Знач.Text = Format(CDbl(ИТОГО_ТЗ.Text) + CDbl(ИТОГО_ОР.Text) + CDbl(ИТОГО_ОО.Text) + CDbl(ИТОГО_ИО.Text) + CDbl(ИТОГО_ТО.Text) + CDbl(ИТОГО_МО.Text) + CDbl(ИТОГО_ПО.Text), "#,##0.00")
        НДС.Text = Format(Math.Round(CDbl(ИТОГО_Знач.Text) * 0.18, 2), "#,##0.00")
        ИТОГО_С_НДС.Text = Format(Math.Round(CDbl(ИТОГО_Знач.Text) * 1.18, 2), "#,##0.00")
    End Sub
End Class
