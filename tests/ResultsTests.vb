''' <summary>
''' Exercises the results page TabPage7 and the price chain shown in DG_cena_razrab, where each row
''' is a step such as Бч, Sч, Кинф or ИТОГО and each column is a document part or Знач. Results
''' opens the form on the results page and pumps messages so the pricing runs before the grids are
''' read; Chain then picks one cell by step and part. The tests cover Next and Back navigation, the
''' chain values and per-document costs, a change of inflation period, and an edited base price.
''' They also cover the two cases where nothing is priced.
''' </summary>
Public Class ResultsTests

    Private Shared Function Results() As Form_estimates
        Dim f = OpenForm()
        f.TabControl1.SelectedTab = f.TabPage7
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>A value of the price chain as DG_cena_razrab shows it: the step's row, the part's column.</summary>
    Private Shared Function Chain(ByVal f As Form_estimates, ByVal stepName As String, ByVal part As String) As Double
        Return CDbl(f.DG_cena_razrab.Rows.Cast(Of DataGridViewRow).Single(Function(r) CStr(r.Cells("oboznach").Value) = stepName).Cells(part).Value)
    End Function

    <Fact>
    Sub Next_walks_to_the_results_and_back_walks_to_the_first_page()
        Dim f = OpenForm()
        Try
            ' Seven Next clicks walk from TabPage8 to TabPage7, where Panel13 gives way to
            ' Panel_rezult. LinkLabel49 returns to TabPage6, and six Back clicks reach TabPage8,
            ' where Back is hidden.
            For i = 1 To 7
                Assert.True(f.Panel13.Visible)
                Click(f.btn_dalee)
            Next
            Assert.Same(f.TabPage7, f.TabControl1.SelectedTab)
            Assert.True(f.Panel_rezult.Visible)
            Assert.False(f.Panel13.Visible)
            Click(f.LinkLabel49)
            Assert.Same(f.TabPage6, f.TabControl1.SelectedTab)
            Assert.True(f.Panel13.Visible)
            For i = 1 To 6
                Assert.True(f.btn_nazad.Visible)
                Click(f.btn_nazad)
            Next
            Assert.Same(f.TabPage8, f.TabControl1.SelectedTab)
            Assert.False(f.btn_nazad.Visible)
        Finally
            f.Dispose()
        End Try
    End Sub

    ' One object (1, 1, 1, 0), the base kit, the default factors, a 50% reuse share and one stage:
    ' for ТЗ Бч = 12, Sч 2760 gives 33120, Кч 0.5 gives 16560, Кинф 28.50 gives 471960, Кобч 1 and
    ' Кст 1 keep it, Кдог.з 0.8 gives 377568.
    <Fact>
    Sub Results_show_the_price_chain_and_the_document_costs()
        Dim f = Results()
        Try
            Assert.Equal(12, Chain(f, "Бч", "ТЗ"))
            Assert.Equal(33120, Chain(f, "Цбч", "ТЗ"))
            Assert.Equal(471960, Chain(f, "Цинф", "ТЗ"))
            Assert.Equal(377568, Chain(f, "ИТОГО", "ТЗ"))
            ' НДС is 18% of the Знач total: 2682383.52 × 0.18 = 482829.03, and the two add up to
            ' 3165212.55.
            Assert.Equal(2682383.52, Chain(f, "ИТОГО", "Знач"))
            Assert.Equal(482829.03, Chain(f, "НДС", "Знач"))
            Assert.Equal(3165212.55, Chain(f, "ИТОГО с НДС", "Знач"))
            Assert.Equal(0.8, Chain(f, "Кдог.з", "Знач"))
            ' Row 2 is the Sч row. Its part cells are editable base prices, while its Знач cell
            ' and the first row's cells are read-only.
            Dim sch = f.DG_cena_razrab.Rows(2)
            Assert.False(sch.Cells("ТЗ").ReadOnly)
            Assert.True(sch.Cells("Знач").ReadOnly)
            Assert.True(f.DG_cena_razrab.Rows(0).Cells("ТЗ").ReadOnly)
            ' 11 documents of the base kit, then the three total rows.
            Assert.Equal(14, f.DG_stoimost_dok.Rows.Count)
            ' The first document row carries the ТЗ chain total, and the last of the 14 rows
            ' carries the total with НДС.
            Assert.Equal(377568, CDbl(f.DG_stoimost_dok.Rows(0).Cells("price").Value))
            Assert.Equal(3165212.55, CDbl(f.DG_stoimost_dok.Rows(13).Cells("price").Value))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Another_period_changes_the_prices_by_the_ratio_of_the_indices()
        Dim f = Results()
        Try
            f.TabControl2.SelectedTab = f.TabPage12
            ' Picking the last period on TabPage12 and going back to TabPage11 recomputes the
            ' chain. Кинф becomes 25.81, and the ТЗ total becomes 16560 × 25.81 × 0.8 with the
            ' other factors unchanged.
            f.Date_cen_koef_infl.SelectedIndex = f.Date_cen_koef_infl.Items.Count - 1
            f.TabControl2.SelectedTab = f.TabPage11
            Application.DoEvents()
            Assert.Equal(25.81, Chain(f, "Кинф", "Знач"))
            Assert.Equal(Math.Round(16560 * 25.81 * 0.8, 2), Chain(f, "ИТОГО", "ТЗ"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub An_edited_base_price_of_a_point_changes_that_part_only()
        Dim f = Results()
        Try
            Dim other = Chain(f, "ИТОГО", "ОР")
            ' Writing 3000 in the Sч cell for ТЗ is copied back to the Sч_ТЗ text box. It reprices
            ' ТЗ as 12 × 3000 × 0.5 × 28.5 × 0.8 = 410400, and the ОР total stays the same.
            f.DG_cena_razrab.Rows(2).Cells("ТЗ").Value = "3000"
            Assert.Equal("3000", f.Sч_ТЗ.Text)
            Assert.Equal(12 * 3000 * 0.5 * 28.5 * 0.8, Chain(f, "ИТОГО", "ТЗ"), 2)
            Assert.Equal(other, Chain(f, "ИТОГО", "ОР"))
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Objects_without_variables_and_control_actions_keep_the_results_closed()
        Dim f = OpenForm()
        Try
            f.TabControl1.SelectedTab = f.TabPage1
            ' The only object starts with zero control actions, so zeroing its variables as well
            ' makes a switch to TabPage7 show the warning label's text as a message. The form then
            ' returns to TabPage1 and leaves the chain grid empty.
            f.DG_2TOU.Rows(0).Cells(4).Value = "0"
            Dim messages = Dialogs(Sub()
                                       f.TabControl1.SelectedTab = f.TabPage7
                                       Application.DoEvents()
                                   End Sub)
            Application.DoEvents()
            Assert.Equal({f.Lab2_obekti_upr.Text}, messages)
            Assert.Same(f.TabPage1, f.TabControl1.SelectedTab)
            Assert.Equal(0, f.DG_cena_razrab.Rows.Count)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub A_database_lost_before_the_results_is_reported_and_nothing_is_priced()
        Dim f = OpenForm()
        Try
            ' The form loaded while the database was present, so only the pricing on entering
            ' TabPage7 runs without it. That step reports the connection error once and leaves
            ' ИТОГО_Знач empty.
            WithoutDatabase(Sub()
                                Dim messages = Dialogs(Sub()
                                                           f.TabControl1.SelectedTab = f.TabPage7
                                                           Application.DoEvents()
                                                       End Sub)
                                Assert.Equal({"Ошибка подключения к БД."}, messages)
                                Assert.Equal("", f.ИТОГО_Знач.Text)
                            End Sub)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Exit_closes_the_program()
        Dim f = Results()
        ' Btn_cancel disposes the form itself, which is why this test has no Finally block.
        f.Btn_cancel.PerformClick()
        Assert.True(f.IsDisposed)
    End Sub
End Class
