Imports System.Reflection

' One UI thread at a time: the tests share Mono's Windows Forms driver.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests do as a user would: open the main form, click links, answer modal dialogs.
''' </summary>
Module Ui

    ''' <summary>The main form, shown, so that its own Load runs (trial check, LOAD_tables_and_settings).</summary>
    Function OpenForm() As Form_estimates
        Dim f As New Form_estimates
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>The price database beside the program, where Class_access_bd opens it.</summary>
    Friend ReadOnly PriceDatabase As String = AppDomain.CurrentDomain.BaseDirectory & "greensmeta.mdb"

    ''' <summary>Runs the action with the price database moved away, then puts it back.</summary>
    Sub WithoutDatabase(ByVal action As Action)
        IO.File.Move(PriceDatabase, PriceDatabase & ".away")
        Try
            action()
        Finally
            IO.File.Move(PriceDatabase & ".away", PriceDatabase)
        End Try
    End Sub

    Sub Click(ByVal link As LinkLabel)
        GetType(LinkLabel).GetMethod("OnLinkClicked", BindingFlags.NonPublic Or BindingFlags.Instance).
            Invoke(link, {New LinkLabelLinkClickedEventArgs(link.Links(0))})
    End Sub

    ''' <summary>A private field of the form, as the program keeps it.</summary>
    Function Field(ByVal f As Object, ByVal name As String) As Object
        Return f.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
    End Function

    ''' <summary>
    ''' Runs the action; every modal window it opens is handed to answer (by default it is closed).
    ''' Returns the text of each message box shown, in order.
    ''' </summary>
    Function Dialogs(ByVal action As Action, Optional ByVal answer As Action(Of Form) = Nothing) As List(Of String)
        Dim texts As New List(Of String)
        Dim seen As New HashSet(Of Form)
        Dim timer As New Timer With {.Interval = 100}
        AddHandler timer.Tick,
            Sub()
                For Each frm As Form In Application.OpenForms.Cast(Of Form).ToList()
                    If frm.Modal AndAlso frm.Visible AndAlso seen.Add(frm) Then
                        Dim text = frm.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
                        If text IsNot Nothing Then texts.Add(CStr(text.GetValue(frm)))
                        If answer Is Nothing OrElse text IsNot Nothing Then frm.Close() Else answer(frm)
                    End If
                Next
            End Sub
        timer.Start()
        Try
            action()
        Finally
            timer.Stop()
        End Try
        Return texts
    End Function
End Module
