' Part of the estimates form. It exports the project fields and the document-cost grid to a new
' Excel workbook through late-bound automation, then gives that sheet its footers and margins. It
' keeps two shared resource fields, unit and price, in step with their controls. It counts the
' trial days left from a registry value. It also fills page-one helpers: the date, the proposal
' number and the project name shown on the other tabs.
Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    Public Sub kolontituli(apl, WS)
        Dim val_dat As String

        val_dat = GC_DLL.reklama1 & vbLf & GC_DLL.reklama2
        ' From here on, any failing assignment is skipped and the rest still run.
        On Error Resume Next

        ' Excel applies the page-setup changes together; printer communication is switched back on
        ' at the end.
        apl.PrintCommunication = False
        With WS.PageSetup

            .PrintErrors = 0

            ' With these two switched on, the FirstPage and EvenPage sections are used, and the
            ' plain properties below cover the remaining odd pages.
            .OddAndEvenPagesHeaderFooter = True
            .DifferentFirstPageHeaderFooter = True
            .ScaleWithDocHeaderFooter = True
            .AlignMarginsHeaderFooter = True

            ' &G is Excel's placeholder for a header picture.
            .FirstPage.LeftHeader.Text = "&G  "
            .FirstPage.LeftFooter.Text = val_dat
            .FirstPage.CenterFooter.Text = ""
            ' &P/&N prints page and total, e.g. 3/10.
            .FirstPage.RightFooter.Text = "&P/&N  "

            .EvenPage.LeftHeader.Text = ""
            .EvenPage.CenterHeader.Text = ""
            .EvenPage.LeftFooter.Text = val_dat
            .EvenPage.CenterFooter.Text = ""
            .EvenPage.RightFooter.Text = "&P/&N  "

            .LeftHeader = ""
            .CenterHeader = ""
            .LeftFooter = val_dat
            .CenterFooter = ""
            .RightFooter = "&P/&N  "


            ' 1.5 inches is 108 points.
            .TopMargin = apl.InchesToPoints(1.5)
            .BottomMargin = apl.InchesToPoints(1.5)
        End With
        apl.PrintCommunication = True

    End Sub
    ''' <summary>
    ''' Смета в Excel: данные проекта со страницы 1 и стоимость документов, как ее показывает
    ''' DG_stoimost_dok, с итоговыми строками; лист называется по проекту, если имя допустимо.
    ''' </summary>
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        ' Late binding, so Excel must be installed at run time.
        Dim apl = CreateObject("Excel.Application")
        Dim WS = apl.Workbooks.Add().Worksheets(1)
        ' Uses And, not AndAlso, so the name check runs even on empty text; an invalid name keeps
        ' Excel's default sheet name.
        If TB_Projekt.Text <> "" And proverka_na_dopustimie_simvoli_dlya_imeni_lista(TB_Projekt.Text) Then
            WS.Name = TB_Projekt.Text
        End If
        Dim stroka As Integer = 0
        ' Five caption/value pairs go to rows 1–5, captions in column A.
        For Each pole In {({Label45.Text, TB_Projekt.Text}), ({Label46.Text, TB_Zakazchik.Text}), ({Label48.Text, TB_number.Text}),
                          ({Label49.Text, TB_data.Text}), ({Label47.Text, TB_meneger.Text})}
            stroka += 1
            WS.Cells(stroka, 1).Value = pole(0)
            WS.Cells(stroka, 2).Value = pole(1)
        Next
        ' stroka becomes 7, so row 6 stays blank, headers go on row 7 and grid rows start at row
        ' 8.
        stroka += 2
        For j = 0 To DG_stoimost_dok.Columns.Count - 1
            WS.Cells(stroka, j + 1).Value = DG_stoimost_dok.Columns(j).HeaderText
        Next
        For Each row As DataGridViewRow In DG_stoimost_dok.Rows
            stroka += 1
            For j = 0 To DG_stoimost_dok.Columns.Count - 1
                WS.Cells(stroka, j + 1).Value = row.Cells(j).Value
            Next
        Next
        kolontituli(apl, WS)
        ' The workbook is shown only after it is filled, and it is left unsaved.
        apl.Visible = True
    End Sub
    ''' <summary>
    ''' Repeats what the two change handlers below store.
    ''' </summary>
    Private Sub TabPage8_Leave(ByVal sender As Object, ByVal e As System.EventArgs) Handles TabPage8.Leave
        ед_измерения_ресурса = Smeta_resurs_ed_izm.Text
        Цена_ресурса = Smeta_resurs_cena_res.Value
    End Sub
    ''' <summary>
    ''' Returns the whole days left before the stored expiry date, or 0 once it has passed. On a
    ''' first run it stores a date 61 days ahead and returns 60.
    ''' </summary>
    Function check_trial() As Integer
        Dim rez As Integer
        Dim date1, date2 As DateTime
        Dim vv = My.Computer.Registry.GetValue("HKEY_CURRENT_USER\Software\Microsoft\MSCF", "PathS", Nothing)
        If Not vv Is Nothing Then
            date1 = GC_DLL.get_date(vv)
            date2 = Date.Now()
            Dim interval2 = date1.Subtract(date2)
            ' TimeSpan.Days truncates toward zero, so a gap of minus a few hours gives 0, not a
            ' negative value.
            If interval2.Days < 0 Then
                rez = 0

            Else
                rez = interval2.Days
            End If
        Else
            My.Computer.Registry.CurrentUser.CreateSubKey("HKEY_CURRENT_USER\Software\Microsoft\MSCF")
            date2 = Date.Now()
            date1 = date2.AddDays(61)
            ' The string is built as ddMMyyyy before encoding, and later runs pass it to
            ' GC_DLL.get_date.
            My.Computer.Registry.SetValue("HKEY_CURRENT_USER\Software\Microsoft\MSCF", "PathS", GC_DLL.shifr_date(Format(date1, "ddMMyyyy")))
            Dim interval2 = date1.Subtract(date2)
            ' The gap is exactly 61 days, so this returns 60.
            rez = interval2.Days - 1
        End If
        Return rez
    End Function



    Private Sub Smeta_resurs_ed_izm_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Smeta_resurs_ed_izm.TextChanged
        ед_измерения_ресурса = Smeta_resurs_ed_izm.Text

    End Sub

    Private Sub Smeta_resurs_cena_res_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Smeta_resurs_cena_res.ValueChanged
        Цена_ресурса = Smeta_resurs_cena_res.Value
    End Sub

#Region "Страница 1: о проекте"
    Private Sub Btn_select_date_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_select_date.Click
        Dim d As New Dialog_date
        If d.ShowDialog() = DialogResult.OK Then
            TB_data.Text = Format(d.MonthCalendar1.SelectionStart, "dd.MM.yyyy")
        End If
    End Sub

    ' Номер коммерческого предложения по дате и времени нажатия.
    Private Sub Btn_make_nomer_kp_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Btn_make_nomer_kp.Click
        ' Two presses within the same second produce the same number.
        TB_number.Text = "КП-" & Format(Date.Now, "ddMMyy-HHmmss")
    End Sub

    ' Название проекта в заголовке каждой страницы.
    Private Sub TB_Projekt_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TB_Projekt.TextChanged
        ' These seven labels are refreshed on every keystroke.
        For Each lab In {Lab_proekt2, Lab_proekt3, Lab_proekt4, Lab_proekt5, Lab_proekt6, Lab_proekt7, Lab_proekt8}
            lab.Text = TB_Projekt.Text
        Next
    End Sub
#End Region
End Class
