' Drives the estimate form from start-up to the result pages. Loading runs only when check_trial
' returns a positive day count; it then loads tables and settings and calls several handlers
' directly to prepare the document list on page 3. Ticks in DG_3SP, set by hand or by the kit
' links, become per-part flags in TabPage2_Leave, and РАСЧЕТ_6ПРОЕКТ reads those flags. Entering
' the results page runs РАСЧЕТ_6ПРОЕКТ, copies its price chain into DG_cena_razrab, and then
' builds the per-document cost grid. That order matters because the cost grid reads the totals
' text boxes filled by the calculation. Editing an Sч cell in DG_cena_razrab writes the value back
' to its Panel7 field and repeats the calculation.
Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    Private Sub Form_estimates_HelpButtonClicked(sender As Object, e As System.ComponentModel.CancelEventArgs) Handles Me.HelpButtonClicked
        Dim f = New Form_about
        f.ShowDialog()
        ' Cancelling the event keeps the form from switching to its context-help mode after the
        ' about dialog closes.
        e.Cancel = True
    End Sub

    Private Sub Form_estimates_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' A positive result is the number of days left and lets the form load; zero or a negative
        ' value closes the form instead.
        Dim a = check_trial()
        If a > 0 Then
            Me.Text = "GreenSmeta: Разработка технической документации на АСУТП. Пробный период (осталось дней): " & CStr(a)
            ' The last tab page is removed before any tables or settings are loaded.
            TabControl1.TabPages.Remove(TabControl1.TabPages.Item(TabControl1.TabPages.Count - 1))

            LOAD_tables_and_settings()

            ' En_Ev is set before the direct handler calls below, so they run with it already
            ' True.
            En_Ev = True
            DG_2TOU_CellValueChanged(Nothing, Nothing)
            ' Neither kit handler reads sender or e, so Nothing can be passed; the base kit ticks
            ' the database-marked documents, and the ALL link makes every row visible.
            Kompl_dok_Base_LinkClicked(Nothing, Nothing)
            Kompl_dok_ALL_LinkClicked(Nothing, Nothing)
            ' TabPage2_Leave also ignores its arguments and turns the current ticks into the
            ' выбрано_ flags before any page calculates.
            TabPage2_Leave(Nothing, Nothing)
        Else
            MsgBox("Период пробной версии истек.")
            Me.Close()
        End If

    End Sub

    ''' <summary>
    ''' Rebuilds the cost grid from scratch. It has one row per document ticked in DG_3SP, followed
    ''' by three total rows. The section totals and Кобч text boxes must already hold numbers,
    ''' because CDbl cannot convert empty or non-numeric text: until РАСЧЕТ_6ПРОЕКТ has filled
    ''' them (it can't without the database) nothing is done.
    ''' </summary>
    Sub РАСЧЕТ_СТОИМОСТЬ_ДОКУМЕНТОВ()
        If ИТОГО_Знач.Text = "" Then Exit Sub

        ' Clearing the columns also removes every row, so each call starts from an empty grid and
        ' rows never pile up between calls.
        DG_stoimost_dok.Columns.Clear()
        DG_stoimost_dok.Columns.Add("number", "№")
        DG_stoimost_dok.Columns.Add("naimen", "Наименование документа")
        DG_stoimost_dok.Columns.Add("kod", "Код документа")
        DG_stoimost_dok.Columns.Add("chast", "Часть проектной документации")
        DG_stoimost_dok.Columns.Add("stady", "Стадия")
        DG_stoimost_dok.Columns.Add("price", "Цена, рублей")
        DG_stoimost_dok.Columns.Add("price_in_kolvo", "Трудоёмкость в " + ед_измерения_ресурса)


        Dim price_in_kolvo_summ As Double = 0

        ' CBool of an empty checkbox cell gives False, so unticked and never-touched documents are
        ' both skipped.
        For i = 0 To DG_3SP.Rows.Count - 1
            If CBool(DG_3SP.Rows(i).Cells("razrab_dok").Value) Then
                DG_stoimost_dok.Rows.Add()
                DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("number").Value = DG_3SP.Rows(i).Cells("number").Value
                DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("stady").Value = DG_3SP.Rows(i).Cells("stadiya").Value
                DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("naimen").Value = DG_3SP.Rows(i).Cells("naimen_dok").Value
                DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("kod").Value = DG_3SP.Rows(i).Cells("kod_dok").Value
                DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("chast").Value = DG_3SP.Rows(i).Cells("chast_proekt_dok").Value

                ' Price = part total / that part's Кобч × the document's ves; e.g. ИТОГО_ТЗ
                ' 120000, Кобч_ТЗ 1.2 and ves 0.25 give 100000 × 0.25 = "25,000.00". The seven
                ' checks are independent, so a part string that matches none of them leaves the
                ' price cell empty.
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Предпроектная часть" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ТЗ.Text) / CDbl(Кобч_ТЗ.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Общесистемные решения" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ОР.Text) / CDbl(Кобч_ОР.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Организационное обеспечение" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ОО.Text) / CDbl(Кобч_ОО.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Информационное обеспечение" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ИО.Text) / CDbl(Кобч_ИО.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Техническое обеспечение" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ТО.Text) / CDbl(Кобч_ТО.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Математическое обеспечение" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_МО.Text) / CDbl(Кобч_МО.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If
                If DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = "Программное обеспечение" Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = Format(Math.Round(CDbl(ИТОГО_ПО.Text) / CDbl(Кобч_ПО.Text) * DG_3SP.Rows(i).Cells("ves").Value, 2), "#,##0.00")
                End If

                ' With no resource price, or a price of zero, the labour figure is 0, so the
                ' division below never runs with a zero divisor.
                If IsNothing(Цена_ресурса) Or Цена_ресурса = 0 Then
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price_in_kolvo").Value = 0
                Else
                    ' The price cell already holds formatted text, and late-bound division turns
                    ' it back into a number; e.g. "25,000.00" / 500 = 50.00.
                    DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price_in_kolvo").Value = Format(Math.Round(DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value / Цена_ресурса, 2), "#,##0.00")
                End If
                ' The sum uses the rounded labour values exactly as they are shown in the rows.
                price_in_kolvo_summ += CDbl(DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price_in_kolvo").Value)
            End If
        Next

        ' The price in this total row is copied from ИТОГО_Знач rather than summed from the rows
        ' above; only the labour column is the sum of the document rows.
        DG_stoimost_dok.Rows.Add()
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("naimen").Value = "ИТОГО в текущих ценах, с без НДС:"
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = ИТОГО_Знач.Text
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price_in_kolvo").Value = price_in_kolvo_summ
        ' In this row only the three filled cells are made bold, while the two VAT rows below make
        ' their whole row bold.
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("naimen").Style.Font = New Font(DG_stoimost_dok.DefaultCellStyle.Font, FontStyle.Bold)
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Style.Font = New Font(DG_stoimost_dok.DefaultCellStyle.Font, FontStyle.Bold)
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price_in_kolvo").Style.Font = New Font(DG_stoimost_dok.DefaultCellStyle.Font, FontStyle.Bold)

        DG_stoimost_dok.Rows.Add()
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("naimen").Value = "НДС 18%:"
        ' The label text holds a fixed rate; the amount shown comes from НДС.Text.
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = НДС.Text
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).DefaultCellStyle.Font = New Font(DG_stoimost_dok.DefaultCellStyle.Font, FontStyle.Bold)


        DG_stoimost_dok.Rows.Add()
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("naimen").Value = "ИТОГО в текущих ценах, с учетом НДС:"
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).Cells("price").Value = ИТОГО_С_НДС.Text
        DG_stoimost_dok.Rows(DG_stoimost_dok.Rows.Count - 1).DefaultCellStyle.Font = New Font(DG_stoimost_dok.DefaultCellStyle.Font, FontStyle.Bold)

        DG_stoimost_dok.Columns("number").Width = 40
        DG_stoimost_dok.Columns("stady").Width = 60
        DG_stoimost_dok.Columns("naimen").Width = 400
        DG_stoimost_dok.Columns("kod").Width = 90
        DG_stoimost_dok.Columns("chast").Width = 200
        DG_stoimost_dok.Columns("price").Width = 100
        DG_stoimost_dok.Columns("price_in_kolvo").Width = 100

        DG_stoimost_dok.Columns("price").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DG_stoimost_dok.Columns("price_in_kolvo").DefaultCellStyle.Alignment = DataGridViewContentAlignment.BottomRight
        DG_stoimost_dok.Columns("number").DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleCenter
        ' Disabling sorting keeps the three total rows at the bottom, since a header click can no
        ' longer mix them in among the documents.
        For i = 0 To DG_stoimost_dok.Columns.Count - 1
            DG_stoimost_dok.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
    End Sub

#Region "Страница 3: состав проектной документации"
    ' Комплекты из частей проектной документации: ссылка на странице и часть, все документы которой она отмечает.
    Private ReadOnly chasti_komplektov As New Dictionary(Of String, String) From {
        {"ТЗ", "Предпроектная часть"},
        {"МО", "Математическое обеспечение"},
        {"ПО", "Программное обеспечение"}}

    ' Прочие стандартные комплекты: ссылка на странице и номера документов (estimates_3SP.number).
    Private ReadOnly nomera_komplektov As New Dictionary(Of String, Integer()) From {
        {"Базовый+", {1, 3, 4, 5, 7, 9, 10, 11, 12, 13, 14, 15, 19, 20, 21}},
        {"Стандарт", {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 19, 20, 21, 22}},
        {"МИПО", {19, 20, 21, 22}},
        {"ПМИ", {6}},
        {"ЗЗИ", {17}},
        {"Смета", {18}}}

    ''' <summary>
    ''' Отмечает в DG_3SP ровно те документы, для строки k которых v_komplekte(k) истинно, и
    ''' пересчитывает признаки выбранных частей.
    ''' </summary>
    Private Sub vibrat_komplekt(ByVal v_komplekte As Func(Of Integer, Boolean))
        ' Committing any pending checkbox edit first keeps it from overwriting the kit's value
        ' after the loop.
        DG_3SP.EndEdit()
        For k = 0 To DG_3SP.Rows.Count - 1
            ' The predicate receives the grid row index, and the kit handlers use it to index
            ' arr_table3, so the grid rows and arr_table3 rows must be in the same order.
            DG_3SP.Rows(k).Cells("razrab_dok").Value = v_komplekte(k)
        Next
        ' The part flags are refreshed here because switching kits does not make the page fire its
        ' Leave event.
        TabPage2_Leave(Nothing, Nothing)
    End Sub

    ' Базовый комплект: документы, отмеченные в БД (razrab_dok), которые LOAD хранит в arr_table3(k, 1).
    Private Sub Kompl_dok_Base_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Kompl_dok_Base.LinkClicked
        vibrat_komplekt(Function(k) CBool(arr_table3(k, 1)))
    End Sub

    ''' <summary>
    ''' The link's Text is used as the dictionary key, so every linked label must show exactly a key
    ''' of chasti_komplektov or nomera_komplektov; any other text fails in the nomera_komplektov
    ''' lookup.
    ''' </summary>
    Private Sub Kompl_dok_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Kompl_dok_Base_pl.LinkClicked,
            Kompl_dok_Standart.LinkClicked, Kompl_dok_TZ.LinkClicked, Kompl_dok_MO.LinkClicked, Kompl_dok_PO.LinkClicked,
            Kompl_dok_MIPO.LinkClicked, Kompl_dok_PMI.LinkClicked, Kompl_dok_ZZI.LinkClicked, Kompl_dok_Smeta.LinkClicked
        Dim komplekt As String = CType(sender, LinkLabel).Text
        If chasti_komplektov.ContainsKey(komplekt) Then
            ' Part kits compare column 6 of arr_table3 with the part name, and number kits look up
            ' column 2 as an integer; e.g. "ПМИ" ticks only the document numbered 6 and clears all
            ' the others.
            vibrat_komplekt(Function(k) arr_table3(k, 6).ToString = chasti_komplektov(komplekt))
        Else
            vibrat_komplekt(Function(k) nomera_komplektov(komplekt).Contains(CInt(arr_table3(k, 2))))
        End If
    End Sub

    ''' <summary>
    ''' Only row visibility changes here; the ticks stay as they are.
    ''' </summary>
    Private Sub Kompl_dok_ALL_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Kompl_dok_ALL.LinkClicked
        For Each row As DataGridViewRow In DG_3SP.Rows
            row.Visible = True
        Next
    End Sub

    Private Sub Kompl_dok_Pokazat_vibrannie_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles Kompl_dok_Pokazat_vibrannie.LinkClicked
        ' Committing the edit first means a checkbox clicked just before the link click is
        ' counted.
        DG_3SP.EndEdit()
        For Each row As DataGridViewRow In DG_3SP.Rows
            row.Visible = CBool(row.Cells("razrab_dok").Value)
        Next
    End Sub

    ' Кнопка "Подробнее": описание документа из скрытого столбца description.
    Private Sub DG_3SP_CellContentClick(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DG_3SP.CellContentClick
        ' A RowIndex below zero is the header row, and clicks in any column other than the button
        ' are ignored.
        If e.RowIndex < 0 OrElse DG_3SP.Columns(e.ColumnIndex).Name <> "descr_btn" Then Exit Sub
        Dim d As New Dialog_descriptions
        d.Text = DG_3SP.Rows(e.RowIndex).Cells("naimen_dok").Value.ToString
        d.descriptions.Text = DG_3SP.Rows(e.RowIndex).Cells("description").Value.ToString
        d.ShowDialog()
    End Sub

    ''' <summary>
    ''' Признаки выбранных частей проектной документации по отмеченным документам; их читает РАСЧЕТ_6ПРОЕКТ.
    ''' </summary>
    Private Sub TabPage2_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage2.Leave
        ' Committing the current cell makes a checkbox toggled just before leaving the page count
        ' in the flags.
        DG_3SP.EndEdit()
        выбрано_ТЗ = vibrana_chast("Предпроектная часть")
        выбрано_ОР = vibrana_chast("Общесистемные решения")
        выбрано_ОО = vibrana_chast("Организационное обеспечение")
        выбрано_ИО = vibrana_chast("Информационное обеспечение")
        выбрано_ТО = vibrana_chast("Техническое обеспечение")
        выбрано_МО = vibrana_chast("Математическое обеспечение")
        выбрано_ПО = vibrana_chast("Программное обеспечение")
        выбрано_что_то_кроме_ТЗ = выбрано_ОР Or выбрано_ОО Or выбрано_ИО Or выбрано_ТО Or выбрано_МО Or выбрано_ПО
    End Sub

    ''' <summary>
    ''' Returns True at the first ticked row of the given part; an empty grid, or a part with no
    ''' ticked rows, gives False.
    ''' </summary>
    Private Function vibrana_chast(ByVal chast As String) As Boolean
        For i = 0 To DG_3SP.Rows.Count - 1
            If CBool(DG_3SP.Rows(i).Cells("razrab_dok").Value) AndAlso DG_3SP.Rows(i).Cells("chast_proekt_dok").Value.ToString = chast Then
                Return True
            End If
        Next
        Return False
    End Function
#End Region

#Region "Переходы по страницам и результаты"
    Private Sub btn_dalee_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles btn_dalee.LinkClicked
        ' Pages are stepped in TabControl order, so "next" follows the order of the tab pages.
        TabControl1.SelectedIndex += 1
    End Sub

    ''' <summary>
    ''' LinkLabel49 shares this handler and also steps back one page.
    ''' </summary>
    Private Sub btn_nazad_LinkClicked(ByVal sender As Object, ByVal e As LinkLabelLinkClickedEventArgs) Handles btn_nazad.LinkClicked, LinkLabel49.LinkClicked
        TabControl1.SelectedIndex -= 1
    End Sub

    ' На первой странице нет "<<Назад", на странице результатов свои кнопки.
    Private Sub TabPage_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage1.Enter, TabPage2.Enter,
            TabPage3.Enter, TabPage4.Enter, TabPage5.Enter, TabPage6.Enter, TabPage8.Enter
        ' TabPage7 is not in this handler's list; TabPage7_Enter calls it itself, so Panel_rezult
        ' is shown only there and Panel13 everywhere else.
        btn_nazad.Visible = sender IsNot TabPage8
        Panel_rezult.Visible = sender Is TabPage7
        Panel13.Visible = sender IsNot TabPage7
    End Sub

    ' Результаты считаются только для объектов с переменными или управляющими воздействиями.
    Private Sub TabPage7_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage7.Enter
        ' TabPage7 is passed as the sender so the panel switch above selects the result panels.
        TabPage_Enter(TabPage7, e)
        ' The message shown is the current text of Lab2_obekti_upr.
        If enable_to_result = False Then
            MsgBox(Lab2_obekti_upr.Text)
            ' Другую страницу выбирают, когда переход на эту закончен.
            BeginInvoke(Sub() TabControl1.SelectedTab = TabPage1)
            ' Leaving here skips both calculations, so the result grids keep whatever they showed
            ' before.
            Exit Sub
        End If
        ' This recalculation must come first: it fills the totals and Кобч boxes that the cost
        ' grid reads.
        TabPage11_Enter(Nothing, Nothing)
        РАСЧЕТ_СТОИМОСТЬ_ДОКУМЕНТОВ()
    End Sub

    ''' <summary>
    ''' Кинф_Знач gets the five characters that end one character before the end of
    ''' Date_cen_koef_infl; for a 20-character text that is characters 15 to 19. The text needs at
    ''' least six characters, or Mid is given a start below 1.
    ''' </summary>
    Private Sub TabPage11_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage11.Enter
        Кинф_Знач.Text = Mid(Date_cen_koef_infl.Text, Len(Date_cen_koef_infl.Text) - 5, 5)
        РАСЧЕТ_6ПРОЕКТ()
        ' The grid is refilled after the calculation, so it shows the fresh values.
        zapolnit_cena_razrab()
    End Sub

    ''' <summary>
    ''' The cost grid is rebuilt each time this page is entered, from the totals currently in the
    ''' text boxes.
    ''' </summary>
    Private Sub TabPage12_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage12.Enter
        РАСЧЕТ_СТОИМОСТЬ_ДОКУМЕНТОВ()
    End Sub

    Private Sub Btn_cancel_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_cancel.Click
        Me.Close()
    End Sub

    ' Цепочка цены разработки, как ее показывает Panel7: обозначение, подпись к шагу и начало имен его полей.
    Private ReadOnly cepochka_ceni As String(,) = {
        {"Бч", "Label10", "Бч"}, {"Кч", "Label18", "Кч"}, {"Sч", "Label20", "Sч"}, {"Цбч", "Label22", "Цбч"},
        {"Цкч", "Label24", "Цкч"}, {"Кинф", "Label26", "Кинф"}, {"Цинф", "Label28", "Цинф"}, {"Кобч", "Label31", "Кобч"},
        {"Цдог.ч", "Label33", "Цдог_ч"}, {"Кст", "Label35", "Кст"}, {"Цдог.ст", "Label37", "Цдог_ст"},
        {"Кдог.з", "Label39", "Кдог_з"}, {"ИТОГО", "Label42", "ИТОГО"}, {"НДС", "Label43", "НДС"},
        {"ИТОГО с НДС", "Label44", "ИТОГО_С_НДС"}}
    ''' <summary>
    ''' This order sets the grid's column order, and each code is the suffix of its field names,
    ''' e.g. "Sч_ТЗ".
    ''' </summary>
    Private ReadOnly chasti_proekta As String() = {"ТЗ", "ОР", "ОО", "ИО", "ТО", "МО", "ПО"}
    ' Пока DG_cena_razrab заполняется, его CellValueChanged ничего не делает.
    Private zapolnenie_ceni As Boolean = False

    ''' <summary>
    ''' Показывает в DG_cena_razrab цепочку цены из полей Panel7 (триал убирает TabPage9 с Panel7):
    ''' по строке на шаг, по столбцу на часть проекта и "Значение". Изменять можно только Sч частей.
    ''' </summary>
    Private Sub zapolnit_cena_razrab()
        ' The flag mutes DG_cena_razrab_CellValueChanged while this method writes cells, so
        ' filling cannot start a recalculation.
        zapolnenie_ceni = True
        ' Columns and rows are built only on the first call; later calls just refresh the values,
        ' and row i always matches row i of cepochka_ceni.
        If DG_cena_razrab.Columns.Count = 0 Then
            DG_cena_razrab.Columns.Add("oboznach", "Обозначение")
            DG_cena_razrab.Columns.Add("naimen", "Наименование")
            For Each chast In chasti_proekta
                DG_cena_razrab.Columns.Add(chast, chast)
            Next
            DG_cena_razrab.Columns.Add("Знач", Label30.Text)
            DG_cena_razrab.Columns("naimen").Width = 350
            For i = 0 To cepochka_ceni.GetUpperBound(0)
                ' Each caption comes from a label looked up by name among Panel7's direct
                ' children, so those labels must exist there.
                DG_cena_razrab.Rows.Add(cepochka_ceni(i, 0), Panel7.Controls(cepochka_ceni(i, 1)).Text)
                For Each cell As DataGridViewCell In DG_cena_razrab.Rows(i).Cells
                    ' Only the Sч row's part columns stay editable; its "Знач" cell and every
                    ' other row are read-only.
                    cell.ReadOnly = Not (cepochka_ceni(i, 0) = "Sч" And chasti_proekta.Contains(cell.OwningColumn.Name))
                    If Not cell.ReadOnly Then cell.Style.BackColor = цвет_доступных_для_изменения_ячеек
                Next
            Next
            For Each col As DataGridViewColumn In DG_cena_razrab.Columns
                col.SortMode = DataGridViewColumnSortMode.NotSortable
            Next
        End If
        For i = 0 To cepochka_ceni.GetUpperBound(0)
            For Each chast In chasti_proekta.Concat({"Знач"})
                ' The field name is the prefix, "_" and the part code, e.g. "Цдог_ч_ОР". Panel7's
                ' direct children are searched first, then the whole form recursively.
                Dim pole = If(Panel7.Controls(cepochka_ceni(i, 2) & "_" & chast), Controls.Find(cepochka_ceni(i, 2) & "_" & chast, True).FirstOrDefault())
                ' For the value column without a "_Знач" field, the field named by the prefix
                ' alone is used; e.g. the НДС row reads НДС.
                If chast = "Знач" And pole Is Nothing Then pole = Panel7.Controls(cepochka_ceni(i, 2))
                ' A step with no field for a part shows an empty cell.
                DG_cena_razrab.Rows(i).Cells(chast).Value = If(pole Is Nothing, "", pole.Text)
            Next
        Next
        zapolnenie_ceni = False
    End Sub

    ' Измененная базовая цена балла (Sч) идет в свое поле, и цена пересчитывается.
    Private Sub DG_cena_razrab_CellValueChanged(ByVal sender As Object, ByVal e As DataGridViewCellEventArgs) Handles DG_cena_razrab.CellValueChanged
        If zapolnenie_ceni Then Exit Sub
        ' Only the Sч part cells are editable and filling is muted, so the edited cell's column
        ' code always names an "Sч_" field in Panel7.
        Panel7.Controls("Sч_" & DG_cena_razrab.Columns(e.ColumnIndex).Name).Text = DG_cena_razrab.Rows(e.RowIndex).Cells(e.ColumnIndex).Value
        РАСЧЕТ_6ПРОЕКТ()
        ' Refilling after the recalculation shows the new chain; its own writes are muted by
        ' zapolnenie_ceni, so this handler does not run again.
        zapolnit_cena_razrab()
    End Sub
#End Region
End Class
