Imports System.Reflection

Public Class DocumentsPageTests

    ''' <summary>
    ''' Returns the number cell of each row whose razrab_dok box is checked, in grid order, so each
    ''' expected array below must follow the row order.
    ''' </summary>
    Private Shared Function Ticked(ByVal f As Form_estimates) As Integer()
        Return f.DG_3SP.Rows.Cast(Of DataGridViewRow).Where(Function(r) CBool(r.Cells("razrab_dok").Value)).
            Select(Function(r) CInt(r.Cells("number").Value)).ToArray()
    End Function

    <Fact>
    Sub Each_kit_ticks_exactly_its_documents_and_sets_the_parts()
        Dim f = OpenForm()
        Try
            Dim kits As New Dictionary(Of LinkLabel, Integer()) From {
                {f.Kompl_dok_TZ, {1}}, {f.Kompl_dok_MO, {19}}, {f.Kompl_dok_PO, {20, 21, 22}},
                {f.Kompl_dok_Base_pl, {1, 3, 4, 5, 7, 9, 10, 11, 12, 13, 14, 15, 19, 20, 21}},
                {f.Kompl_dok_Standart, {1, 2, 3, 4, 5, 6, 7, 8, 9, 10, 11, 12, 13, 14, 15, 16, 19, 20, 21, 22}},
                {f.Kompl_dok_MIPO, {19, 20, 21, 22}}, {f.Kompl_dok_PMI, {6}}, {f.Kompl_dok_ZZI, {17}}, {f.Kompl_dok_Smeta, {18}},
                {f.Kompl_dok_Base, {1, 3, 5, 7, 9, 10, 12, 13, 14, 19, 20}}}
            ' Kits are clicked one after another with no reset between them, so each assertion
            ' also proves that a kit replaces the previous kit's ticks instead of adding to them.
            For Each kit In kits
                Click(kit.Key)
                Assert.Equal(kit.Value, Ticked(f))
            Next
            ' TZ alone sets выбрано_ТЗ and nothing else. ZZI, which ticks only document 17, clears
            ' выбрано_ТЗ and sets выбрано_ТО but not выбрано_ОР.
            Click(f.Kompl_dok_TZ)
            Assert.True(Field(f, "выбрано_ТЗ"))
            Assert.False(Field(f, "выбрано_что_то_кроме_ТЗ"))
            Click(f.Kompl_dok_ZZI)
            Assert.False(Field(f, "выбрано_ТЗ"))
            Assert.True(Field(f, "выбрано_ТО"))
            Assert.False(Field(f, "выбрано_ОР"))
            Assert.True(Field(f, "выбрано_что_то_кроме_ТЗ"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Show_selected_hides_the_unticked_rows_and_show_all_brings_them_back()
        Dim f = OpenForm()
        Try
            ' With the documents page current, MIPO ticks documents 19 to 22, and Show selected
            ' must leave only those rows visible.
            f.TabControl1.SelectedTab = f.TabPage2
            Click(f.Kompl_dok_MIPO)
            Click(f.Kompl_dok_Pokazat_vibrannie)
            Assert.Equal({19, 20, 21, 22}, f.DG_3SP.Rows.Cast(Of DataGridViewRow).Where(Function(r) r.Visible).Select(Function(r) CInt(r.Cells("number").Value)))
            Click(f.Kompl_dok_ALL)
            Assert.True(f.DG_3SP.Rows.Cast(Of DataGridViewRow).All(Function(r) r.Visible))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub More_button_shows_the_document_description()
        Dim f = OpenForm()
        Try
            Dim title = "", text = ""
            Dim column = f.DG_3SP.Columns("descr_btn").Index
            ' OnCellContentClick is protected, so it is invoked by reflection on the descr_btn
            ' column at row index 18, the nineteenth document. Dialogs passes this non-message
            ' dialog to the answer callback, which reads the title and description before closing
            ' it.
            Dialogs(Sub() GetType(DataGridView).GetMethod("OnCellContentClick", BindingFlags.NonPublic Or BindingFlags.Instance).
                              Invoke(f.DG_3SP, {New DataGridViewCellEventArgs(column, 18)}),
                    Sub(d)
                        title = d.Text
                        text = CType(d, Dialog_descriptions).descriptions.Text
                        d.Close()
                    End Sub)
            Assert.Equal("Описание алгоритмов управления", title)
            Assert.StartsWith("Алгоритмы контроля, регулирования", text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub A_kit_without_the_terms_of_reference_prices_none()
        Dim f = OpenForm()
        Try
            ' The estimate kit ticks only document 18, so the ТЗ total is zero and the ТО total
            ' carries the whole value. DG_stoimost_dok then shows one numbered row followed by
            ' three total rows with an empty number cell.
            Click(f.Kompl_dok_Smeta)
            f.TabControl1.SelectedTab = f.TabPage7
            Application.DoEvents()
            Assert.Equal(0, CDbl(f.ИТОГО_ТЗ.Text))
            Assert.True(CDbl(f.ИТОГО_ТО.Text) > 0)
            Assert.Equal(CDbl(f.ИТОГО_Знач.Text), CDbl(f.ИТОГО_ТО.Text))
            Assert.Equal({"18", Nothing, Nothing, Nothing}, f.DG_stoimost_dok.Rows.Cast(Of DataGridViewRow).Select(Function(r) CStr(r.Cells("number").Value)))
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
