''' <summary>
''' Checks what the form's Load reads from the price database. This covers a title ending in the
''' remaining trial days, one object plus the ИТОГО row, 22 documents, 5 factor rows, the
''' designations in the three DG_PK5 grids, and the default inflation index 28,50 written with a
''' decimal comma.
''' </summary>
Public Class StartTests

    <Fact>
    Sub Main_form_loads_its_pages_from_the_price_database()
        Dim f = OpenForm()
        Try
            Assert.Matches("Пробный период \(осталось дней\): \d+$", f.Text)
            Assert.Equal({"Объект 1", "ИТОГО:"}, f.DG_2TOU.Rows.Cast(Of DataGridViewRow).Select(Function(r) r.Cells(1).Value))
            Assert.Equal(22, f.DG_3SP.Rows.Count)
            Assert.Equal(5, f.DG_Fact4.Rows.Count)
            Assert.Equal("К16", f.DG_PK5_1.Rows(11).Cells("oboznachenie").Value)
            Assert.Equal("К9.6", f.DG_PK5_2.Rows(5).Cells("oboznachenie").Value)
            Assert.Equal("К10.6", f.DG_PK5_3.Rows(5).Cells("oboznachenie").Value)
            Assert.Equal("28,50", f.Кинф_Знач.Text)
            ' Load ticks the base kit and sets the parts it selects.
            Assert.True(CBool(f.DG_3SP.Rows(0).Cells("razrab_dok").Value))
            Assert.False(CBool(f.DG_3SP.Rows(1).Cells("razrab_dok").Value))
            Assert.True(Field(f, "выбрано_ТЗ"))
            Assert.True(Field(f, "выбрано_что_то_кроме_ТЗ"))
        Finally
            f.Dispose()
        End Try
    End Sub
End Class
