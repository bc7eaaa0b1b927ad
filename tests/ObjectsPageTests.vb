''' <summary>
''' Drives the objects grid DG_2TOU on TabPage1 as a user would. Button2 adds an object above the
''' ИТОГО row, and Button1 deletes the row of the current cell; after a delete, column 0 is
''' renumbered while the names keep their numbers, and the ИТОГО row sums the counts again. Deleting
''' the ИТОГО row or the only remaining object is refused. A count that is not a whole number is
''' rejected with a message and the old value is kept, and a value still being typed is committed
''' when the tab changes. Zero variables and zero control actions in both objects show the
''' Lab2_obekti_upr warning and clear enable_to_result.
''' </summary>
Public Class ObjectsPageTests

    Private Shared Function Column(ByVal f As Form_estimates, ByVal j As Integer) As Object()
        Return f.DG_2TOU.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(j).Value).ToArray()
    End Function

    <Fact>
    Sub Adding_two_objects_and_deleting_one_leaves_two_numbered_objects_and_their_totals()
        Dim f = OpenForm()
        Try
            f.TabControl1.SelectedTab = f.TabPage1
            f.Button2.PerformClick()
            f.Button2.PerformClick()
            f.DG_2TOU.Rows(1).Cells(2).Value = "3"
            f.DG_2TOU.Rows(2).Cells(4).Value = "7"
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(1).Cells(1)
            f.Button1.PerformClick()
            Assert.Equal({1, 2, Nothing}, Column(f, 0))
            Assert.Equal({"Объект 1", "Объект 3", "ИТОГО:"}, Column(f, 1))
            Assert.Equal(2, CInt(f.DG_2TOU.Rows(2).Cells(2).Value))
            Assert.Equal(8, CInt(f.DG_2TOU.Rows(2).Cells(4).Value))
            ' The ИТОГО row and the last object stay.
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(2).Cells(1)
            f.Button1.PerformClick()
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(0).Cells(1)
            f.Button1.PerformClick()
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(0).Cells(1)
            f.Button1.PerformClick()
            Assert.Equal({"Объект 3", "ИТОГО:"}, Column(f, 1))
            Assert.Equal(1, f.DG_2TOU.Rows(0).Cells(0).Value)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub A_count_that_is_not_a_whole_number_is_refused_and_the_old_value_kept()
        Dim f = OpenForm()
        Try
            f.TabControl1.SelectedTab = f.TabPage1
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(0).Cells(3)
            Dim messages = Dialogs(Sub()
                                       f.DG_2TOU.BeginEdit(True)
                                       f.DG_2TOU.EditingControl.Text = "abc"
                                       f.DG_2TOU.EndEdit()
                                   End Sub)
            Assert.Equal({"Введите целое число от 0 до 65535."}, messages)
            Assert.Equal(1, CInt(f.DG_2TOU.Rows(0).Cells(3).Value))
            Assert.Equal(1, CInt(f.DG_2TOU.Rows(1).Cells(3).Value))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub No_variables_and_no_control_actions_raise_the_warning()
        Dim f = OpenForm()
        Try
            f.TabControl1.SelectedTab = f.TabPage1
            f.Button2.PerformClick()
            f.DG_2TOU.Rows(0).Cells(4).Value = "0"
            f.DG_2TOU.Rows(1).Cells(4).Value = "0"
            Assert.True(f.Lab2_obekti_upr.Visible)
            Assert.False(Field(f, "enable_to_result"))
            f.DG_2TOU.Rows(1).Cells(5).Value = "2"
            Assert.False(f.Lab2_obekti_upr.Visible)
            Assert.True(Field(f, "enable_to_result"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub The_value_being_typed_counts_when_the_page_is_left()
        Dim f = OpenForm()
        Try
            f.TabControl1.SelectedTab = f.TabPage1
            f.DG_2TOU.CurrentCell = f.DG_2TOU.Rows(0).Cells(2)
            f.DG_2TOU.BeginEdit(True)
            f.DG_2TOU.EditingControl.Text = "4"
            f.TabControl1.SelectedTab = f.TabPage2
            Assert.Equal(4, CInt(f.DG_2TOU.Rows(1).Cells(2).Value))
            Assert.Equal(2.8, CDbl(f.DG_2TOU.Rows(0).Cells("popravoch_koef").Value), 6)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Each_question_mark_shows_the_hint_for_its_column()
        Dim f = OpenForm()
        Try
            Dim messages = Dialogs(Sub()
                                       For Each link In {f.LinkLabel1, f.LinkLabel2, f.LinkLabel3, f.LinkLabel4}
                                           Click(link)
                                       Next
                                   End Sub)
            Assert.Equal(4, messages.Count)
            Assert.StartsWith("Законченная часть (стадия) технологического процесса", messages(0))
            Assert.StartsWith("Аналоговая или дискретная величина", messages(1))
            Assert.StartsWith("Воздействие (сигнал", messages(2))
            Assert.StartsWith("Количество однотипных", messages(3))
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
