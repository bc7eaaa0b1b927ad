''' <summary>
''' Checks three helpers on the project page. The date button opens Dialog_date and writes the
''' picked date into TB_data as dd.MM.yyyy on OK, leaving the old value on Cancel. The number button
''' fills TB_number with КП- followed by today's date as ddMMyy. Typing in TB_Projekt copies the
''' name into all seven Lab_proekt labels. The dialogs are answered through the callback of Dialogs,
''' which receives each modal form that is not a message box.
''' </summary>
Public Class ProjectPageTests

    <Fact>
    Sub Date_button_puts_the_chosen_date_and_cancel_keeps_the_old_one()
        Dim f = OpenForm()
        Try
            Dim chosen = Date.Today.AddDays(-3)
            Dialogs(Sub() f.Btn_select_date.PerformClick(),
                    Sub(d)
                        CType(d, Dialog_date).MonthCalendar1.SetDate(chosen)
                        CType(d, Dialog_date).OK_Button.PerformClick()
                    End Sub)
            Assert.Equal(Format(chosen, "dd.MM.yyyy"), f.TB_data.Text)
            Dialogs(Sub() f.Btn_select_date.PerformClick(), Sub(d) CType(d, Dialog_date).Cancel_Button.PerformClick())
            Assert.Equal(Format(chosen, "dd.MM.yyyy"), f.TB_data.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Number_button_makes_the_offer_number_from_the_date()
        Dim f = OpenForm()
        Try
            f.Btn_make_nomer_kp.PerformClick()
            Assert.StartsWith("КП-" & Format(Date.Now, "ddMMyy"), f.TB_number.Text)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub Project_name_shows_on_every_page()
        Dim f = OpenForm()
        Try
            f.TB_Projekt.Text = "АСУТП насосной станции"
            For Each lab In {f.Lab_proekt2, f.Lab_proekt3, f.Lab_proekt4, f.Lab_proekt5, f.Lab_proekt6, f.Lab_proekt7, f.Lab_proekt8}
                Assert.Equal("АСУТП насосной станции", lab.Text)
            Next
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
