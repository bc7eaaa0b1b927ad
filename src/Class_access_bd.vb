' Opens an OLE DB connection to greensmeta.mdb in the application folder and runs text queries
' over it. connect_to_bd must run first, because it stores the connection in con, which
' read_on_zapros uses and connect_close closes and clears. A read-write open also checks a login
' against users_db and bumps that user's counter. Failures are shown in a message box and return
' Nothing.
Option Strict Off

Imports System.Data.OleDb

Public Class Class_access_bd
    Const pass As String = "<DB_PASSWORD>"
    Const provider2 As String = "Microsoft.Jet.OLEDB.4.0"
    ''' <summary>
    ''' provider1 is tried first, and provider2 is used only after opening with provider1 fails.
    ''' </summary>
    Const provider1 As String = "Microsoft.ACE.OLEDB.12.0"

    Public status As String = ""
    Private con As OleDb.OleDbConnection
    'поля БД 
    Public description, valuta, ed_izm, srok_post, tip_resursa, hyperlink, supplier As String
    Public tarif, ur_skidka As Double
    Public ed_tarif, min_part As Integer
    Public data_price As Date
    'конец полей БД
    Public read_good As Boolean = False


    ''' <summary>
    ''' Only tip_BD "Price" sets a database path, and any other value leaves the data source empty.
    ''' In read mode the user check is skipped. In read-write mode the function returns Nothing
    ''' unless user_name and user_password match a users_db row.
    ''' </summary>
    Public Function connect_to_bd(ByVal tip_BD As String, ByVal for_read_only As Boolean, _
                                  Optional ByVal user_name As String = "", Optional ByVal user_password As String = "") As OleDbConnection

        ' Counts failed opens. The first failure (1 < 2) retries with provider2, and the second
        ' failure (2) gives up.
        Dim cnt_too As Integer = 0
        Dim connectionString As String
        Dim zapros_on_update As String
        Dim mycommand As OleDbCommand
        Dim mydb As String = ""

        Select Case tip_BD
            Case "Price"
                mydb = System.AppDomain.CurrentDomain.BaseDirectory & "greensmeta.mdb"
        End Select

        If for_read_only = True Then
            connectionString = "provider=" & provider1 & "; data source=" & _
                     mydb & ";Persist Security Info=false;User ID=admin;" & _
                     "Jet OLEDB:Database Password=" & pass & "; mode=read"
        Else
            connectionString = "provider=" & provider1 & "; data source=" & _
                    mydb & ";Persist Security Info=false;User ID=admin;" & _
                    "Jet OLEDB:Database Password=" & pass & "; mode=readwrite | Share Deny None"
        End If
        con = New OleDbConnection(connectionString)

        ' Resume in the handler below re-runs con.Open, so the handler must replace con with the
        ' provider2 connection before resuming.
        On Error GoTo es
        con.Open()
        GoTo s1
es:
        If for_read_only = True Then
            connectionString = "provider=" & provider2 & "; data source=" & _
                     mydb & ";Persist Security Info=false;User ID=admin;" & _
                     "Jet OLEDB:Database Password=" & pass & "; mode=read"
        Else
            connectionString = "provider=" & provider2 & "; data source=" & _
                    mydb & "; Persist Security Info=false;User ID=admin;" & _
                    "Jet OLEDB:Database Password=" & pass & "; mode=readwrite | Share Deny None"
        End If

        cnt_too += 1
        If cnt_too < 2 Then
            Err.Clear()
            con = New OleDbConnection(connectionString)
            Resume
        Else
            MsgBox("Ошибка подключения к БД.")
            Return Nothing
        End If
        On Error GoTo 0
s1:

        ' Matching rows are only counted, not read. Zero matches returns Nothing.
        If for_read_only = False Then
            mycommand = con.CreateCommand
            mycommand.CommandText = "SELECT * from users_db where user_login=? and user_pass=?"
            ' A null name or password becomes an empty string. OLE DB binds the ? markers by
            ' position, so the parameter order must follow the SQL.
            mycommand.Parameters.AddWithValue("user_login", If(user_name, ""))
            mycommand.Parameters.AddWithValue("user_pass", If(user_password, ""))
            Dim myreader As OleDbDataReader = mycommand.ExecuteReader
            Dim kolichestvo_k As Integer = 0
            Do While myreader.Read = True
                kolichestvo_k += 1
            Loop
            myreader.Close()
            If kolichestvo_k > 0 Then
                zapros_on_update = "update users_db set kolvo_obrasheniy=kolvo_obrasheniy+1 where user_login=? and user_pass=?"
                mycommand = Nothing
                mycommand = New OleDbCommand
                mycommand.Connection = con
                mycommand.CommandText = zapros_on_update
                mycommand.Parameters.AddWithValue("user_login", If(user_name, ""))
                mycommand.Parameters.AddWithValue("user_pass", If(user_password, ""))
                mycommand.ExecuteNonQuery()
                mycommand = Nothing
            Else
                Return Nothing
            End If
        End If

        Return con
    End Function

    ''' <summary>
    ''' Must follow a successful connect_to_bd, since con is Nothing otherwise.
    ''' </summary>
    Public Sub connect_close()
        con.Close()
        con = Nothing
    End Sub

    ''' <summary>
    ''' Fills a DataTable from zapros as text SQL. It returns Nothing when there is no connection or
    ''' on any error.
    ''' </summary>
    Public Function read_on_zapros(ByVal zapros As String) As DataTable
        Dim dt As New DataTable

        On Error GoTo Err1
        If IsNothing(con) Then
            Return Nothing
        End If
        Dim Command As New OleDbCommand(zapros, con)
        Command.CommandType = CommandType.Text
        Dim dataAdapter As New OleDbDataAdapter(Command)
        dt = New DataTable
        dataAdapter.Fill(dt)
        read_on_zapros = dt
        dataAdapter = Nothing
' The success path also falls through here with Err.Number zero, so the filled table is returned.
Err1:
        If Err.Number > 0 Then
            MsgBox(Err.Description)
            Return Nothing
        End If
        On Error GoTo 0
    End Function




End Class
