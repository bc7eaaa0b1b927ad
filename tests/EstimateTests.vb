Imports System.IO

Public Class EstimateTests

    <Fact>
    Sub Create_estimate_sends_the_project_and_the_document_costs_to_Excel()
        Dim f = OpenForm()
        Dim console_out = Console.Out
        Try
            f.TB_Projekt.Text = "Насосная_7"
            f.TB_Zakazchik.Text = "Водоканал"
            f.TabControl1.SelectedTab = f.TabPage7
            Application.DoEvents()
            Dim printed As New StringWriter
            Console.SetOut(printed)
            f.Button4.PerformClick()
            Console.SetOut(console_out)
            Dim sheet = File.ReadAllLines(printed.ToString().Trim())
            Assert.Equal("Sheet: Насосная_7", sheet(0))
            Assert.Contains("R1C2: Насосная_7", sheet)
            Assert.Contains("R2C2: Водоканал", sheet)
            Assert.Contains("R8C2: Техническое задание на создание АСУТП", sheet)
            Assert.Contains("R21C2: ИТОГО в текущих ценах, с учетом НДС:", sheet)
            Assert.Contains(sheet, Function(l) l.StartsWith("R21C6: 3") AndAlso CDbl(l.Substring(7)) = 3165212.55)
            Assert.Contains("Footer: &8Сформировано\nс использованием GreenSmeta     |  | &P/&N  ", sheet)
        Finally
            Console.SetOut(console_out)
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub A_project_name_that_cannot_name_a_sheet_leaves_the_sheet_name()
        Dim f = OpenForm()
        Dim console_out = Console.Out
        Try
            f.TB_Projekt.Text = "Насосная станция №7"
            f.TabControl1.SelectedTab = f.TabPage7
            Application.DoEvents()
            Dim printed As New StringWriter
            Console.SetOut(printed)
            f.Button4.PerformClick()
            Console.SetOut(console_out)
            Assert.Equal("Sheet: Лист1", File.ReadLines(printed.ToString().Trim()).First())
        Finally
            Console.SetOut(console_out)
            f.Dispose()
        End Try
    End Sub
End Class
