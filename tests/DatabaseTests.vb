Imports System.IO

Public Class DatabaseTests

    <Fact>
    Sub Writing_needs_a_known_user_and_counts_each_connection()
        ' A wrong password must give Nothing. The right one must connect without any message box,
        ' because Dialogs collects the text of every message box that opens during the call.
        Dim db As New Class_access_bd
        Assert.Null(db.connect_to_bd("Price", False, "smetchik", "wrong"))
        Dim con As Object = Nothing
        Assert.Empty(Dialogs(Sub() con = db.connect_to_bd("Price", False, "smetchik", "greensmeta")))
        Assert.NotNull(con)
        ' count runs the query again on each call. The comparison below therefore sees the
        ' increment made by the second connect_to_bd, which reconnects after connect_close.
        Dim count = Function() CInt(db.read_on_zapros("select kolvo_obrasheniy from users_db where user_login='smetchik'").Rows(0)(0))
        Dim before = count()
        db.connect_close()
        db.connect_to_bd("Price", False, "smetchik", "greensmeta")
        Assert.Equal(before + 1, count())
        db.connect_close()
    End Sub

    <Fact>
    Sub Queries_read_Jet_column_names_and_report_errors()
        Dim db As New Class_access_bd
        db.connect_to_bd("Price", True)
        ' TO is selected as a bare column name, and its value comes back as a Long, so the
        ' expected value is written as 1L to match the type.
        Dim dt = db.read_on_zapros("select TO from estimates_4F where oboznach='Ф8' and znachenie='Автоматизированный ручной режим'")
        Assert.Equal(1L, dt.Rows(0)("TO"))
        Dim result As DataTable = New DataTable
        ' result starts as a non-Nothing table, so the Null check proves that the failing query
        ' returned Nothing and showed exactly one message.
        Dim messages = Dialogs(Sub() result = db.read_on_zapros("select nothing from nowhere"))
        Assert.Null(result)
        Assert.Single(messages)
        ' Read-only: nothing can be written.
        Dim written = Dialogs(Sub() db.read_on_zapros("update users_db set kolvo_obrasheniy=0"))
        Assert.Single(written)
        db.connect_close()
        ' After connect_close, any query returns Nothing instead of a table.
        Assert.Null(db.read_on_zapros("select * from users_db"))
    End Sub

    <Fact>
    Sub A_missing_database_file_is_not_opened()
        WithoutDatabase(Sub()
                            Dim con As Object = New Object
                            ' con starts as a non-Nothing object, so the Null check proves
                            ' connect_to_bd returned Nothing. The File.Exists check shows that the
                            ' failed connect leaves no new file at the database path.
                            Dim messages = Dialogs(Sub() con = New Class_access_bd().connect_to_bd("Price", True))
                            Assert.Null(con)
                            Assert.Equal({"Ошибка подключения к БД."}, messages)
                            Assert.False(File.Exists(PriceDatabase))
                        End Sub)
    End Sub
End Class
