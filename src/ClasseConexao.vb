''' <summary>
''' Opens and closes one ADODB connection to an Access file in the program's startup folder. Callers
''' call Conectar before using Conn and desconectar afterwards. Errors in either show a message box
''' instead of being raised.
''' </summary>
Public Class ClasseConexao
    ''' <summary>
    ''' The path is fixed when the instance is created.
    ''' </summary>
    Private bd As String = Application.StartupPath + "\Banco.mdb"
    Public Conn As New ADODB.Connection

    Public Sub Conectar()
        On Error GoTo ErroC

        Dim strconexao As String = "Provider=Microsoft.Jet.oledb.4.0;" & _
                                   "Data Source=" & bd & ";" & _
                                   "Jet OLEDB:Database Password="
        Conn.ConnectionString = strconexao
        ' If Open fails, control jumps to ErroC and Conn is left unopened.
        Conn.Open()
        Exit Sub

ErroC:
        MsgBox("Erro ao se conectar ao banco: " & bd & Chr(13) & "==> " & Err.Description, 48, "Erro Banco Dados")

    End Sub


    Public Sub desconectar()
        On Error GoTo ErroDesconectar
        Conn.Close()
        Exit Sub

ErroDesconectar:
        MsgBox("Erro ao se desconectar ao banco: " & bd & Chr(13) & "==> " & Err.Description, 48, "Erro Banco Dados")

    End Sub
End Class
