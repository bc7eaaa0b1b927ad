' Fills the estimate form's grids and default inputs. LOAD_tables_and_settings opens the Price
' database through one Class_access_bd instance and reads four queries: the document list and
' three coefficient sections. For each query it binds the DataTable to its grid, copies the cells
' into an array, unbinds, adds its own columns with a checkbox column first, and refills the rows
' from the array. If a query fails, it shows a message, closes the connection and stops, so the
' later grids stay unbuilt; if the connection fails, the splash form and this form are closed
' instead. After the database part it builds the factor grid from fixed combo-box lists, calls
' format_style_tables to colour nine grids, and fills the inflation quarter list, taking the
' coefficient field from the selected item's text.
Imports System.ComponentModel
Imports System.Data.OleDb

Partial Public Class Form_estimates
    Inherits System.Windows.Forms.Form

    ''' <summary>
    ''' Загрузка таблиц и настроек в форму Смета
    ''' </summary>
    ''' <remarks></remarks>
    Public Sub LOAD_tables_and_settings()
        ' Needs stad_proektir to already hold at least one item; setting index 0 on an empty list
        ' throws ArgumentOutOfRangeException.
        stad_proektir.SelectedIndex = 0
        ' Five combo cells for the factor grid rows Ф1, Ф2, Ф6, Ф7 and Ф8; they are attached to
        ' rows only if the database part completes.
        Dim f_4_ob_nov_teh_1 As New  _
            System.Windows.Forms.DataGridViewComboBoxCell()
        Dim f_4_ob_nov_teh_2 As New  _
            System.Windows.Forms.DataGridViewComboBoxCell()
        Dim f_4_ob_nov_teh_3 As New  _
            System.Windows.Forms.DataGridViewComboBoxCell()
        Dim f_4_ob_nov_teh_4 As New  _
            System.Windows.Forms.DataGridViewComboBoxCell()
        Dim f_4_ob_nov_teh_5 As New  _
            System.Windows.Forms.DataGridViewComboBoxCell()
        ' One Class_access_bd instance serves every query in the method, and connect_close is
        ' called on each exit from the connected branch as well as at its end.
        Dim access_BD As New Class_access_bd
        Кдог_з_Знач.Value = 0.8
        ' These defaults, together with Кдог_з_Знач at 0.8, are set before the database is
        ' touched, so they hold even when the form then closes.
        Me.ед_измерения_ресурса = ""
        Me.Цена_ресурса = 1000

        ' A Nothing result from connect_to_bd is taken as failure to reach the "Price" database
        ' and sends control to the Else branch.
        If IsNothing(access_BD.connect_to_bd("Price", True, "", "")) = False Then
            Dim arr_dg_PK5_1(,) As Object
            Dim arr_dg_PK5_2(,) As Object
            Dim arr_dg_PK5_3(,) As Object
            Dim DT As New DataTable
            Dim chk_boxs_Vibor1, chk_boxs_Vibor2, chk_boxs_Vibor3 As DataGridViewCheckBoxColumn
            Dim btn_descr As DataGridViewButtonColumn
            Dim chk_razrab_dok As DataGridViewCheckBoxColumn
            ' kol_left_data_grid_view and kol_right_data_grid_view hold the last row index of a
            ' section, not a row count; kol_left_data_grid_view is reused for section III.
            Dim i, k, kol_left_data_grid_view, kol_right_data_grid_view As Integer

            DG_2TOU.Columns(0).ReadOnly = True
            ' With ValueType UInt16 on columns 2–5, the grid parses edits there as unsigned 16-bit
            ' numbers, so non-numeric text or a value outside 0–65535 cannot be committed.
            DG_2TOU.Columns(2).ValueType = GetType(UInt16)
            DG_2TOU.Columns(3).ValueType = GetType(UInt16)
            DG_2TOU.Columns(4).ValueType = GetType(UInt16)
            DG_2TOU.Columns(5).ValueType = GetType(UInt16)
            ' The first row is one object with defaults: number "1", name "Объект 1", then "1",
            ' "1", "1" and "0" in columns 2–5.
            DG_2TOU.Rows.Add()
            DG_2TOU.Rows(0).Cells(0).Value = "1"
            DG_2TOU.Rows(0).Cells(1).Value = "Объект 1"
            DG_2TOU.Rows(0).Cells(2).Value = "1"
            DG_2TOU.Rows(0).Cells(3).Value = "1"
            DG_2TOU.Rows(0).Cells(4).Value = "1"
            DG_2TOU.Rows(0).Cells(5).Value = "0"
            ' The second row is the total row. It holds only the "ИТОГО:" label and is locked, so
            ' with one object the grid has two rows and the total is the last one.
            DG_2TOU.Rows.Add()
            DG_2TOU.Rows(DG_2TOU.RowCount - 1).Cells(1).Value = "ИТОГО:"
            DG_2TOU.Rows(DG_2TOU.RowCount - 1).ReadOnly = True
            ' raschet_koef2 is called only after both the object row and the total row exist.
            raschet_koef2()
            '-----------------------Таблица 3-----------------------------------
            DT = access_BD.read_on_zapros(
                    "select razrab_dok, number, stadiya, naimen_dok, kod_dok," +
                    " chast_proekt_dok, ves, description" +
                    " from estimates_3SP order by number")
            ' A Nothing result means the query failed. DG_2TOU is already filled at this point,
            ' but DG_3SP, the section grids and the factor grid are left unbuilt.
            If IsNothing(DT) Then 'Если проблемы с БД
                MsgBox("Ошибка обращения к БД.")
                access_BD.connect_close()
                Exit Sub
            End If

            ' Binding makes the grid generate columns named after the query fields, and the copy
            ' loop below reads cells by those names, so the names must match the select list.
            DG_3SP.DataSource = DT
            ' Each row's eight fields go into columns 1–8 of arr_table3 at the same row index;
            ' column 0 of the array is not written here.
            For i = 0 To DG_3SP.Rows.Count - 1
                arr_table3(i, 1) = DG_3SP.Rows(i).Cells.Item("razrab_dok").Value
                arr_table3(i, 2) = DG_3SP.Rows(i).Cells.Item("number").Value
                arr_table3(i, 3) = DG_3SP.Rows(i).Cells.Item("stadiya").Value
                arr_table3(i, 4) = DG_3SP.Rows(i).Cells.Item("naimen_dok").Value
                arr_table3(i, 5) = DG_3SP.Rows(i).Cells.Item("kod_dok").Value
                arr_table3(i, 6) = DG_3SP.Rows(i).Cells.Item(
                    "chast_proekt_dok").Value
                arr_table3(i, 7) = DG_3SP.Rows(i).Cells.Item("ves").Value
                arr_table3(i, 8) = DG_3SP.Rows(i).Cells.Item(
                    "description").Value
            Next
            ' k_table3 keeps the last row index (row count minus one), and the refill loop below
            ' runs up to it inclusive.
            k_table3 = DG_3SP.Rows.Count - 1
            ' Unbinding empties the grid so the columns below can be added by hand, with a
            ' checkbox column in place of the bound razrab_dok field.
            DG_3SP.DataSource = Nothing

            ' The checkbox column takes the name razrab_dok so that lookups by that name reach it;
            ' the database value of razrab_dok becomes the checked state.
            chk_razrab_dok = New DataGridViewCheckBoxColumn()

            chk_razrab_dok.HeaderText = ""
            chk_razrab_dok.Name = "razrab_dok"
            chk_razrab_dok.HeaderText = ""
            DG_3SP.Columns.Add(chk_razrab_dok)
            ' The display order differs from the query order (stadiya comes after
            ' chast_proekt_dok). This causes no mismatch because every cell is addressed by name.
            DG_3SP.Columns.Add("number", "№")
            DG_3SP.Columns.Add("naimen_dok", "Наименование")
            DG_3SP.Columns.Add("kod_dok", "Код документа")
            DG_3SP.Columns.Add("chast_proekt_dok", "Часть проектной документации")
            DG_3SP.Columns.Add("stadiya", "Стадия")
            DG_3SP.Columns.Add("ves", "ves")
            ' ves and description are added so each row carries their values; both columns are
            ' hidden further down.
            DG_3SP.Columns.Add("description", "description")

            btn_descr = New DataGridViewButtonColumn()

            btn_descr.HeaderText = ""
            btn_descr.Name = "descr_btn"
            btn_descr.Text = "Подробнее"
            btn_descr.HeaderText = "Описание"
            btn_descr.UseColumnTextForButtonValue = True
            ' Because UseColumnTextForButtonValue is set, every row's button shows the column Text
            ' "Подробнее" rather than a cell value.
            DG_3SP.Columns.Add(btn_descr)


            ' Rows are added one at a time and filled by index k, so grid row k matches row k of
            ' arr_table3.
            For k = 0 To k_table3
                DG_3SP.Rows.Add()
                DG_3SP.Rows(k).Cells.Item("razrab_dok").Value = arr_table3(k, 1)
                DG_3SP.Rows(k).Cells.Item("number").Value = arr_table3(k, 2)
                DG_3SP.Rows(k).Cells.Item("stadiya").Value = arr_table3(k, 3)
                DG_3SP.Rows(k).Cells.Item("naimen_dok").Value = arr_table3(k, 4)
                DG_3SP.Rows(k).Cells.Item("kod_dok").Value = arr_table3(k, 5)
                DG_3SP.Rows(k).Cells.Item(
                    "chast_proekt_dok").Value = arr_table3(k, 6)
                DG_3SP.Rows(k).Cells.Item("ves").Value = arr_table3(k, 7)
                DG_3SP.Rows(k).Cells.Item(
                    "description").Value = arr_table3(k, 8)
            Next

            ' Every column is locked and made unsortable first, and then only razrab_dok is
            ' reopened, so the checkbox is the only editable cell and row order stays as the query
            ' gave it.
            For k = 0 To DG_3SP.Columns.Count - 1
                DG_3SP.Columns(k).SortMode = DataGridViewColumnSortMode.NotSortable
                DG_3SP.Columns(k).ReadOnly = True
            Next
            DG_3SP.Columns("razrab_dok").ReadOnly = False
            DG_3SP.Columns("razrab_dok").Width = 40
            DG_3SP.Columns("number").Width = 40
            DG_3SP.Columns("stadiya").Width = 60
            DG_3SP.Columns("naimen_dok").Width = 550
            DG_3SP.Columns("kod_dok").Width = 80
            DG_3SP.Columns("chast_proekt_dok").Width = 200
            DG_3SP.Columns("ves").Visible = False
            DG_3SP.Columns("description").Visible = False
            DG_3SP.AutoSizeRowsMode =
                DataGridViewAutoSizeRowsMode.DisplayedCellsExceptHeaders
            DG_3SP.DefaultCellStyle.WrapMode = DataGridViewTriState.True

            DG_3SP.Columns("number").DefaultCellStyle.Alignment =
                DataGridViewContentAlignment.MiddleCenter


            '-------------------------------------------------------------------
            '-----------------Таблица 5_1 раздел I------------------------------
            '-------------------------------------------------------------------
            DT = access_BD.read_on_zapros(
                    "select vibor, 0 as numeraciya, poryadok, oboznachenie," +
                    " koef, znach" +
                    " from estimates_5_1PK order by poryadok")
            If IsNothing(DT) Then 'Если проблемы с БД
                MsgBox("Ошибка обращения к БД.")
                access_BD.connect_close()
                Exit Sub
            End If

            ' Uses the same bind, copy, unbind and rebuild cycle as the document table, but with
            ' an array local to this method.
            DG_PK5_1.DataSource = DT
            ' ReDim (100, 6) gives indices 0–100 by 0–6, so at most 101 rows fit; a 102nd row
            ' would throw IndexOutOfRangeException in the copy loop.
            ReDim arr_dg_PK5_1(100, 6)
            kol_left_data_grid_view = 0
            For i = 0 To DG_PK5_1.Rows.Count - 1
                arr_dg_PK5_1(i, 1) = DG_PK5_1.Rows(i).Cells.Item("vibor").Value
                ' Slot 2 holds the 1-based position, so the third row gets 3; the refill loop does
                ' not write this slot back to the grid.
                arr_dg_PK5_1(i, 2) = i + 1
                arr_dg_PK5_1(i, 3) = DG_PK5_1.Rows(i).Cells.Item("poryadok").Value
                arr_dg_PK5_1(i, 4) = DG_PK5_1.Rows(i).Cells.Item("oboznachenie").Value
                arr_dg_PK5_1(i, 5) = DG_PK5_1.Rows(i).Cells.Item("koef").Value
                arr_dg_PK5_1(i, 6) = DG_PK5_1.Rows(i).Cells.Item("znach").Value
            Next
            ' Last row index: with 12 rows this is 11, and the refill loop runs from 0 to 11.
            kol_left_data_grid_view = DG_PK5_1.Rows.Count - 1
            DG_PK5_1.DataSource = Nothing
            chk_boxs_Vibor1 = New DataGridViewCheckBoxColumn()

            chk_boxs_Vibor1.HeaderText = ""
            chk_boxs_Vibor1.Name = "vibor"
            chk_boxs_Vibor1.HeaderText = ""
            DG_PK5_1.Columns.Add(chk_boxs_Vibor1)
            DG_PK5_1.Columns.Add("poryadok", "poryadok")
            DG_PK5_1.Columns.Add("oboznachenie", "Обозначение")
            ' The koef field is the one visible text column; it keeps the name koef while its
            ' header reads "Наименование", and lookups must use the name.
            DG_PK5_1.Columns.Add("koef", "Наименование")
            DG_PK5_1.Columns.Add("znach", "znach")

            ' The refill copies slots 1 and 3–6 back by column name and skips the position in slot
            ' 2.
            For i = 0 To kol_left_data_grid_view
                DG_PK5_1.Rows.Add()
                DG_PK5_1.Rows(i).Cells.Item("vibor").Value = arr_dg_PK5_1(i, 1)
                DG_PK5_1.Rows(i).Cells.Item(
                    "poryadok").Value = arr_dg_PK5_1(i, 3)
                DG_PK5_1.Rows(i).Cells.Item(
                    "oboznachenie").Value = arr_dg_PK5_1(i, 4)
                DG_PK5_1.Rows(i).Cells.Item("koef").Value = arr_dg_PK5_1(i, 5)
                DG_PK5_1.Rows(i).Cells.Item("znach").Value = arr_dg_PK5_1(i, 6)
            Next
            For i = 0 To DG_PK5_1.Columns.Count - 1
                DG_PK5_1.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DG_PK5_1.Columns(i).ReadOnly = True
            Next
            ' With AutoSizeRowsMode None, rows keep the default height, so wrapping only changes
            ' how long text is laid out and cut inside that height.
            DG_PK5_1.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DG_PK5_1.DefaultCellStyle.WrapMode = DataGridViewTriState.True

            ' Only the vibor checkbox stays editable. poryadok, oboznachenie and znach sit in
            ' hidden columns so their values travel with each row.
            DG_PK5_1.Columns("vibor").ReadOnly = False
            DG_PK5_1.Columns("vibor").Width = 40
            DG_PK5_1.Columns("poryadok").Visible = False
            DG_PK5_1.Columns("oboznachenie").Visible = False
            DG_PK5_1.Columns("koef").Width = 800
            DG_PK5_1.Columns("znach").Visible = False
            '-------------------------------------------------------------------
            '-----------------Таблица 5_2 раздел II-----------------------------
            '-------------------------------------------------------------------

            DT = access_BD.read_on_zapros(
                    "select vibor, 0 as numeraciya, poryadok, oboznachenie," +
                    " koef, znach" +
                    " from estimates_5_2PK order by poryadok")
            If IsNothing(DT) Then 'Если проблемы с БД
                MsgBox("Ошибка обращения к БД.")
                access_BD.connect_close()
                Exit Sub
            End If

            DG_PK5_2.DataSource = DT
            ReDim arr_dg_PK5_2(100, 6)
            kol_right_data_grid_view = 0
            For i = 0 To DG_PK5_2.Rows.Count - 1
                arr_dg_PK5_2(i, 1) = DG_PK5_2.Rows(i).Cells.Item("vibor").Value
                arr_dg_PK5_2(i, 2) = i + 1
                arr_dg_PK5_2(i, 3) = DG_PK5_2.Rows(i).Cells.Item("poryadok").Value
                arr_dg_PK5_2(i, 4) = DG_PK5_2.Rows(i).Cells.Item(
                    "oboznachenie").Value
                arr_dg_PK5_2(i, 5) = DG_PK5_2.Rows(i).Cells.Item("koef").Value
                arr_dg_PK5_2(i, 6) = DG_PK5_2.Rows(i).Cells.Item("znach").Value
            Next
            kol_right_data_grid_view = DG_PK5_2.Rows.Count - 1
            DG_PK5_2.DataSource = Nothing
            chk_boxs_Vibor2 = New DataGridViewCheckBoxColumn()

            chk_boxs_Vibor2.HeaderText = ""
            chk_boxs_Vibor2.Name = "vibor"
            chk_boxs_Vibor2.HeaderText = ""
            DG_PK5_2.Columns.Add(chk_boxs_Vibor2)
            DG_PK5_2.Columns.Add("poryadok", "poryadok")
            DG_PK5_2.Columns.Add("oboznachenie", "Обозначение")
            DG_PK5_2.Columns.Add("koef", "Наименование")
            DG_PK5_2.Columns.Add("znach", "znach")

            For i = 0 To kol_right_data_grid_view
                DG_PK5_2.Rows.Add()
                DG_PK5_2.Rows(i).Cells.Item("vibor").Value = arr_dg_PK5_2(i, 1)
                DG_PK5_2.Rows(i).Cells.Item(
                    "poryadok").Value = arr_dg_PK5_2(i, 3)
                DG_PK5_2.Rows(i).Cells.Item(
                    "oboznachenie").Value = arr_dg_PK5_2(i, 4)
                DG_PK5_2.Rows(i).Cells.Item("koef").Value = arr_dg_PK5_2(i, 5)
                DG_PK5_2.Rows(i).Cells.Item("znach").Value = arr_dg_PK5_2(i, 6)
            Next
            For i = 0 To DG_PK5_2.Columns.Count - 1
                DG_PK5_2.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DG_PK5_2.Columns(i).ReadOnly = True
            Next
            DG_PK5_2.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DG_PK5_2.DefaultCellStyle.WrapMode = DataGridViewTriState.True

            DG_PK5_2.Columns("vibor").ReadOnly = False
            DG_PK5_2.Columns("vibor").Width = 40
            DG_PK5_2.Columns("poryadok").Visible = False
            DG_PK5_2.Columns("oboznachenie").Visible = False
            DG_PK5_2.Columns("koef").Width = 800
            DG_PK5_2.Columns("znach").Visible = False
            '-------------------------------------------------------------------
            '-----------------Таблица 5_3 раздел III----------------------------
            '-------------------------------------------------------------------

            DT = access_BD.read_on_zapros(
                    "select vibor, 0 as numeraciya, poryadok, oboznachenie," +
                    " koef, znach" +
                    " from estimates_5_3PK order by poryadok")
            If IsNothing(DT) Then 'Если проблемы с БД
                MsgBox("Ошибка обращения к БД.")
                access_BD.connect_close()
                Exit Sub
            End If

            DG_PK5_3.DataSource = DT
            ReDim arr_dg_PK5_3(100, 6)
            kol_left_data_grid_view = 0
            For i = 0 To DG_PK5_3.Rows.Count - 1
                arr_dg_PK5_3(i, 1) = DG_PK5_3.Rows(i).Cells.Item("vibor").Value
                arr_dg_PK5_3(i, 2) = i + 1
                arr_dg_PK5_3(i, 3) = DG_PK5_3.Rows(i).Cells.Item(
                    "poryadok").Value
                arr_dg_PK5_3(i, 4) = DG_PK5_3.Rows(i).Cells.Item(
                    "oboznachenie").Value
                arr_dg_PK5_3(i, 5) = DG_PK5_3.Rows(i).Cells.Item("koef").Value
                arr_dg_PK5_3(i, 6) = DG_PK5_3.Rows(i).Cells.Item(
                    "znach").Value
            Next
            kol_left_data_grid_view = DG_PK5_3.Rows.Count - 1
            DG_PK5_3.DataSource = Nothing
            chk_boxs_Vibor3 = New DataGridViewCheckBoxColumn()

            chk_boxs_Vibor3.HeaderText = ""
            chk_boxs_Vibor3.Name = "vibor"
            chk_boxs_Vibor3.HeaderText = ""
            DG_PK5_3.Columns.Add(chk_boxs_Vibor3)
            DG_PK5_3.Columns.Add("poryadok", "poryadok")
            DG_PK5_3.Columns.Add("oboznachenie", "Обозначение")
            DG_PK5_3.Columns.Add("koef", "Наименование")
            DG_PK5_3.Columns.Add("znach", "znach")

            For i = 0 To kol_left_data_grid_view
                DG_PK5_3.Rows.Add()
                DG_PK5_3.Rows(i).Cells.Item("vibor").Value = arr_dg_PK5_3(i, 1)
                DG_PK5_3.Rows(i).Cells.Item(
                    "poryadok").Value = arr_dg_PK5_3(i, 3)
                DG_PK5_3.Rows(i).Cells.Item(
                    "oboznachenie").Value = arr_dg_PK5_3(i, 4)
                DG_PK5_3.Rows(i).Cells.Item("koef").Value = arr_dg_PK5_3(i, 5)
                DG_PK5_3.Rows(i).Cells.Item("znach").Value = arr_dg_PK5_3(i, 6)
            Next
            For i = 0 To DG_PK5_3.Columns.Count - 1
                DG_PK5_3.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
                DG_PK5_3.Columns(i).ReadOnly = True
            Next
            DG_PK5_3.AutoSizeRowsMode = DataGridViewAutoSizeRowsMode.None
            DG_PK5_3.DefaultCellStyle.WrapMode = DataGridViewTriState.True

            DG_PK5_3.Columns("vibor").ReadOnly = False
            DG_PK5_3.Columns("vibor").Width = 40
            DG_PK5_3.Columns("poryadok").Visible = False
            DG_PK5_3.Columns("oboznachenie").Visible = False
            DG_PK5_3.Columns("koef").Width = 800
            DG_PK5_3.Columns("znach").Visible = False
            ' The connection is closed only after all four queries have been read; the factor grid
            ' and lists below use no database.
            access_BD.connect_close()

        Else
            ' Me.Close does not leave this method, so it is left here: nothing more is built on
            ' the closing form.
            MsgBox("Убедитель, что файл БД находится в одной папке с программой GreenSmeta.")
            ' The splash form is closed first so that it does not stay on screen after the failed
            ' start.
            My.Forms.splashgs.Close()
            Me.Close()
            Exit Sub
        End If
        ' The factor grid is built entirely in code with three text columns; each row's value cell
        ' is then replaced with a combo cell.
        DG_Fact4.Columns.Add("oboznach", "Обозначение")
        DG_Fact4.Columns.Add("factory", "Факторы")
        DG_Fact4.Columns.Add("znacheniya", "Значения")

        DG_Fact4.Rows.Add()
        DG_Fact4.Rows(0).Cells.Item("oboznach").Value = "Ф1"
        DG_Fact4.Rows(0).Cells.Item("factory").Value = "Степень научно-технической новизны технологического объекта управления:"
        f_4_ob_nov_teh_1.Items.AddRange(New Object() _
                      {"I степень - ТОУ имеет действующие аналоги в России " +
                      " и возможно, за рубежом",
                      "II степень - ТОУ имеет действующие аналоги только за рубежом",
                       "III степень - ни с конструкторской, ни с технологической" +
                      " точек зрения ТОУ не является принципиально новым объектом," +
                      " но действующих аналогов не имеет",
                       "IV степень - с конструкторской и (или) технологической" +
                      " точек зрения ТОУ является принципиально новым объектом"})
        ' DropDownWidth widens only the open list, not the column, so the long item texts can be
        ' read when choosing.
        f_4_ob_nov_teh_1.DropDownWidth = 800
        ' Assigning the cell object swaps the row's text cell for the combo cell. Its Value must
        ' then equal one of its items exactly, including the double space after "России", or the
        ' grid raises DataError when it draws the cell.
        DG_Fact4.Rows(0).Cells.Item("znacheniya") = f_4_ob_nov_teh_1
        DG_Fact4.Rows(0).Cells.Item("znacheniya").Value =
            "I степень - ТОУ имеет действующие аналоги в России " +
            " и возможно, за рубежом"

        DG_Fact4.Rows.Add()
        DG_Fact4.Rows(1).Cells.Item("oboznach").Value = "Ф2"
        DG_Fact4.Rows(1).Cells.Item("factory").Value = "Характер протекания управляемого технологического процесса во времени:"
        f_4_ob_nov_teh_2.Items.AddRange(New Object() _
                      {
                       "Непрерывный (с длительным поддержанием режимов, " +
                      "близких к установившимся, и практически безостановочной" +
                      " подачей сырья и реагентов)",
                       "Полунепрерывный (непрерывный, с существенными для " +
                      "управления переходными режимами, вызванными добавками" +
                      " (заменами) сырья или реагентов либо выдачей продукции)",
                       "Непрерывно-дискретный - I (сочетающий непрерывные и " +
                      "прерывистые режимы на различных стадиях процесса)",
                       "Непрерывно-дискретный - II (сочетающий непрерывные и" +
                      " прерывистые режимы с малой длительностью непрерывных" +
                      " режимов в аварийных условиях)",
                       "Циклический (прерывистый, с существенной для управления" +
                      " длительностью интервалов непрерывного функционирования " +
                      "и циклическим следованием интервалов с различными режимами)",
                       "Дискретный (прерывистый, с малой, несущественной для" +
                      " управления длительностью непрерывных технологических" +
                      " операций)"})
        ' This list's items are the longest, so its drop-down is set wider than the others.
        f_4_ob_nov_teh_2.DropDownWidth = 1000
        DG_Fact4.Rows(1).Cells.Item("znacheniya") = f_4_ob_nov_teh_2
        DG_Fact4.Rows(1).Cells.Item("znacheniya").Value =
            "Непрерывный (с длительным поддержанием режимов, " +
            "близких к установившимся, и практически безостановочной" +
            " подачей сырья и реагентов)"

        DG_Fact4.Rows.Add()
        ' Rows are labelled Ф1, Ф2, Ф6, Ф7 and Ф8 in order, so from the third row on the row index
        ' no longer follows the label number; code reading these rows must use indexes 0–4.
        DG_Fact4.Rows(2).Cells.Item("oboznach").Value = "Ф6"
        DG_Fact4.Rows(2).Cells.Item("factory").Value = "Степень развитости информационных функций АСУТП:"
        f_4_ob_nov_teh_3.Items.AddRange(New Object() _
                      {"I степень - параллельные контроль и измерение" +
                      " параметров состояния ТОУ",
                       "II степень - централизованный контроль и измерение" +
                      " параметров состояния ТОУ",
                       "III степень - косвенное измерение (вычисление) отдельных" +
                      " комплексных показателей функционирования ТОУ",
                       " IV степень - анализ и обобщенная оценка состояния" +
                      " процесса в целом по его модели (распознавание ситуаций," +
                      " диагностика аварийных состояний, поиск узкого места, прогноз хода процесса)"})
        ' The Ф6, Ф7 and Ф8 combo cells keep the default drop-down width.
        DG_Fact4.Rows(2).Cells.Item("znacheniya") = f_4_ob_nov_teh_3
        ' The default text is split at a different point than the matching item, but both join
        ' into the same string, so the value matches the item.
        DG_Fact4.Rows(2).Cells.Item("znacheniya").Value =
            "II степень - централизованный контроль и измерение " +
            "параметров состояния ТОУ"

        DG_Fact4.Rows.Add()
        DG_Fact4.Rows(3).Cells.Item("oboznach").Value = "Ф7"
        DG_Fact4.Rows(3).Cells.Item("factory").Value = "Степень развитости управляющих функций АСУТП:"
        f_4_ob_nov_teh_4.Items.AddRange(New Object() _
                      {"I степень - одноконтурное автоматическое регулирование" +
                      " или автоматическое однотактное логическое управление " +
                      "(переключения, блокировки и т. п.)",
                       "II степень - каскадное и (или) программное автоматическое" +
                      " регулирование или автоматическое программное логическое" +
                      " управление по жесткому циклу",
                       "III степень - многосвязное автоматическое регулирование" +
                      " или автоматическое программное логическое управление по" +
                      " циклу с разветвлениями",
                       "IV степень - оптимальное управление установившимися режимами" +
                      " (в статике)",
                       "V степень - оптимальное управление переходными процессами" +
                      " или процессом в целом (оптимизация в динамике)",
                       "VI степень - оптимальное управление быстропротекающими" +
                      " переходными процессами в аварийных условиях",
                       "VII степень - оптимальное управление с адаптацией" +
                      " (самообучением и изменением алгоритмов и параметров системы)"})
        DG_Fact4.Rows(3).Cells.Item("znacheniya") = f_4_ob_nov_teh_4
        DG_Fact4.Rows(3).Cells.Item("znacheniya").Value =
            "III степень - многосвязное автоматическое регулирование или " +
            "автоматическое программное логическое управление по циклу с разветвлениями"

        DG_Fact4.Rows.Add()
        DG_Fact4.Rows(4).Cells.Item("oboznach").Value = "Ф8"
        DG_Fact4.Rows(4).Cells.Item("factory").Value = "Режим выполнения управляющих функции АСУТП:"
        f_4_ob_nov_teh_5.Items.AddRange(New Object() _
                      {"Автоматизированный ручной режим",
                       "Автоматизированный режим советчика",
                       "Автоматизированный диалоговый режим",
                       "Автоматический режим косвенного управления",
                       "Автоматический режим прямого (непосредственного) цифрового" +
                      " (или аналого-цифрового) управления"})
        DG_Fact4.Rows(4).Cells.Item("znacheniya") = f_4_ob_nov_teh_5
        DG_Fact4.Rows(4).Cells.Item("znacheniya").Value =
            "Автоматизированный диалоговый режим"

        ' The label and factor-text columns are locked; only the combo column accepts changes.
        DG_Fact4.Columns.Item("oboznach").ReadOnly = True
        ' The column is looked up by the name it was added under: Mono's lookup by name is case-sensitive.
        DG_Fact4.Columns.Item("factory").ReadOnly = True
        ' Sorting is turned off on every column so the five rows keep the fixed order that
        ' index-based access depends on.
        For i As Integer = 0 To DG_Fact4.Columns.Count - 1
            DG_Fact4.Columns(i).SortMode = DataGridViewColumnSortMode.NotSortable
        Next
        ' The label column is hidden, but its Ф values stay in the cells and can still be read by
        ' name.
        DG_Fact4.Columns("oboznach").Visible = False
        DG_Fact4.Columns("factory").Width = 350
        DG_Fact4.Columns("znacheniya").Width = 700
        DG_Fact4.DefaultCellStyle.WrapMode = DataGridViewTriState.True

        ' Each of the five rows gets a fixed height of 40 pixels; this list must be extended if a
        ' factor row is added.
        DG_Fact4.Rows(0).Height = 40
        DG_Fact4.Rows(1).Height = 40
        DG_Fact4.Rows(2).Height = 40
        DG_Fact4.Rows(3).Height = 40
        DG_Fact4.Rows(4).Height = 40

        ' Styling runs after all grids built here have their columns. It also covers DG_6proekt,
        ' DG_cena_razrab and DG_stoimost_dok, which this method does not fill.
        format_style_tables()

        ' Items run from the newest quarter to the oldest. Each label ends with the coefficient in
        ' parentheses, written as five characters with a comma decimal separator.
        Date_cen_koef_infl.Items.Add("IV квартал 2014 г. (28,50)")
        Date_cen_koef_infl.Items.Add("III квартал 2014 г. (28,50)")
        Date_cen_koef_infl.Items.Add("II квартал 2014 г.  (28,50)")
        Date_cen_koef_infl.Items.Add("I квартал 2014 г.   (28,50)")
        Date_cen_koef_infl.Items.Add("IV квартал 2013 г. (28,50)")
        Date_cen_koef_infl.Items.Add("III квартал 2013 г. (28,50)")
        Date_cen_koef_infl.Items.Add("II квартал 2013 г.  (27,77)")
        Date_cen_koef_infl.Items.Add("I квартал 2013 г.   (27,60)")
        Date_cen_koef_infl.Items.Add("IV квартал 2012 г. (27,19)")
        Date_cen_koef_infl.Items.Add("III квартал 2012 г. (26,67)")
        Date_cen_koef_infl.Items.Add("II квартал 2012 г.  (26,35)")
        Date_cen_koef_infl.Items.Add("I квартал 2012 г.   (25,81)")
        ' After index 0 is selected, Text is the newest quarter. Mid then starts at Len − 5 and
        ' takes 5 characters: for "IV квартал 2014 г. (28,50)" this skips the opening parenthesis
        ' and gives "28,50" for Кинф_Знач. The extra spaces in some labels do not matter because
        ' the count is taken from the end.
        Date_cen_koef_infl.SelectedIndex = 0
        Кинф_Знач.Text = Mid(Date_cen_koef_infl.Text, Len(Date_cen_koef_infl.Text) - 5, 5)
    End Sub

    ''' <summary>
    ''' Таблицы формы в цветах фирменного стиля.
    ''' </summary>
    Private Sub format_style_tables()
        ' The nine grids are listed by hand, so a grid added to the form keeps its default colours
        ' unless it is added to this list.
        For Each dg As DataGridView In {DG_2TOU, DG_3SP, DG_Fact4, DG_PK5_1, DG_PK5_2, DG_PK5_3, DG_6proekt, DG_cena_razrab, DG_stoimost_dok}
            ' The background and the header fill use the two colour constants. Header text is
            ' white, and selected cells take the header colour.
            dg.BackgroundColor = LIGHT_GROWN
            dg.ColumnHeadersDefaultCellStyle.BackColor = BRIROBEX_GREEN
            dg.ColumnHeadersDefaultCellStyle.ForeColor = Color.White
            ' Only the selection background is changed; the selection text colour keeps its
            ' default.
            dg.DefaultCellStyle.SelectionBackColor = BRIROBEX_GREEN
        Next
    End Sub

End Class
