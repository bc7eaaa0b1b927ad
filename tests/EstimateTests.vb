Imports System.IO

Public Class EstimateTests

    ''' <summary>"Создать смету" on the results page; the lines that the Excel stand-in wrote.</summary>
    Private Shared Function Estimate(ByVal f As Form_estimates) As String()
        ' Console output is captured while Button4 runs. The printed text, trimmed, is used as the
        ' path of a file whose lines are returned, shaped like "Sheet: name", "RxCy: value" or
        ' "Footer: ...".
        Dim console_out = Console.Out
        Dim printed As New StringWriter
        f.TabControl1.SelectedTab = f.TabPage7
        Application.DoEvents()
        Console.SetOut(printed)
        Try
            f.Button4.PerformClick()
        Finally
            Console.SetOut(console_out)
        End Try
        Return File.ReadAllLines(printed.ToString().Trim())
    End Function

    <Fact>
    Sub Create_estimate_sends_the_project_and_the_document_costs_to_Excel()
        Dim f = OpenForm()
        Try
            f.TB_Projekt.Text = "Насосная_7"
            f.TB_Zakazchik.Text = "Водоканал"
            Dim sheet = Estimate(f)
            Assert.Equal("Sheet: Насосная_7", sheet(0))
            Assert.Contains("R1C2: Насосная_7", sheet)
            Assert.Contains("R2C2: Водоканал", sheet)
            Assert.Contains("R8C2: Техническое задание на создание АСУТП", sheet)
            Assert.Contains("R21C2: ИТОГО в текущих ценах, с учетом НДС:", sheet)
            ' Row 21, column 6 holds the total with НДС. It is parsed as a number rather than
            ' compared as text, so its formatting does not matter, and it equals the chain total
            ' checked in ResultsTests.
            Assert.Contains(sheet, Function(l) l.StartsWith("R21C6: ") AndAlso CDbl(l.Substring(7)) = 3165212.55)
            Assert.Contains("Footer: &8Сформировано\nс использованием GreenSmeta     |  | &P/&N  ", sheet)
        Finally
            f.Dispose()
        End Try
    End Sub

    <Fact>
    Sub A_project_name_that_cannot_name_a_sheet_leaves_the_sheet_name()
        Dim f = OpenForm()
        Try
            f.TB_Projekt.Text = "Насосная станция №7"
            ' A project name containing spaces and № is not used as the sheet name, so the default
            ' sheet name stays.
            Assert.Equal("Sheet: Лист1", Estimate(f)(0))
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
