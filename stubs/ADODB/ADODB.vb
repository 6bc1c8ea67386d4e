' Stand-in for the ADODB COM library (no COM and no Jet provider here): only the members that the
' program calls, handing the SQL on to SQLite through Mono.Data.Sqlite.
Imports Mono.Data.Sqlite

Namespace ADODB

    ''' <summary>
    ''' These enums are numbered from zero, so only their names match ADO; there, for example,
    ''' adLockOptimistic is 3 and adVarWChar is 202.
    ''' </summary>
    Public Enum CursorTypeEnum
        adOpenUnspecified
        adOpenKeyset
    End Enum

    Public Enum LockTypeEnum
        adLockUnspecified
        adLockOptimistic
    End Enum

    Public Enum DataTypeEnum
        adDouble
        adVarWChar
    End Enum

    Public Enum ParameterDirectionEnum
        adParamInput
    End Enum

    Public Enum ObjectStateEnum
        adStateClosed
        adStateOpen
    End Enum

    Public Class Connection
        Public ConnectionString As String
        Friend Conexao As SqliteConnection

        ''' <summary>Opens the file named by Data Source; a backslash in it stands for "/".</summary>
        Public Sub Open()
            If Conexao IsNot Nothing Then Throw New InvalidOperationException("A conexão já está aberta.")
            Dim cs As New Common.DbConnectionStringBuilder With {.ConnectionString = ConnectionString}
            Dim arquivo As String = CStr(cs("Data Source")).Replace("\", "/")
            If Not IO.File.Exists(arquivo) Then Throw New IO.FileNotFoundException("Banco de dados não encontrado: " & arquivo)
            Conexao = New SqliteConnection("Data Source=" & arquivo)
            Conexao.Open()
        End Sub

        Public Sub Close()
            If Conexao Is Nothing Then Throw New InvalidOperationException("A conexão já está fechada.")
            Conexao.Dispose()
            Conexao = Nothing
        End Sub
    End Class

    Public Class Parameter
        Public Value As Object
    End Class

    Public Class Parameters
        Inherits List(Of Parameter)

        Public Sub Append(ByVal p As Parameter)
            Add(p)
        End Sub
    End Class

    Public Class Command
        Public ActiveConnection As Connection
        Public CommandText As String
        Public ReadOnly Parameters As New Parameters

        ''' <summary>
        ''' Name, Type, Direction and Size are ignored and only Value is kept, unlike ADO, whose
        ''' parameter carries all of them.
        ''' </summary>
        Public Function CreateParameter(Optional ByVal Name As String = "", Optional ByVal Type As DataTypeEnum = DataTypeEnum.adVarWChar,
                                        Optional ByVal Direction As ParameterDirectionEnum = ParameterDirectionEnum.adParamInput,
                                        Optional ByVal Size As Integer = 0, Optional ByVal Value As Object = Nothing) As Parameter
            Return New Parameter With {.Value = Value}
        End Function
    End Class

    Public Class Field
        Public Value As Object
    End Class

    ''' <summary>
    ''' Holds every row of its SELECT, as a keyset cursor does; other statements are only run and leave
    ''' it closed, where RecordCount and Close fail.
    ''' </summary>
    Public Class Recordset
        Private ReadOnly colunas As New Dictionary(Of String, Integer)(StringComparer.OrdinalIgnoreCase)
        Private ReadOnly linhas As New List(Of Object())
        Private atual As Integer
        Private estado As ObjectStateEnum

        Public ReadOnly Property State As ObjectStateEnum
            Get
                Return estado
            End Get
        End Property

        ''' <summary>
        ''' CursorType and LockType are ignored, so RecordCount gives the row count whatever the
        ''' cursor, where ADO gives -1 for its default forward-only cursor.
        ''' </summary>
        Public Sub Open(ByVal Source As Object, Optional ByVal ActiveConnection As Connection = Nothing,
                        Optional ByVal CursorType As CursorTypeEnum = CursorTypeEnum.adOpenUnspecified,
                        Optional ByVal LockType As LockTypeEnum = LockTypeEnum.adLockUnspecified)
            Dim comando As New SqliteCommand
            If TypeOf Source Is Command Then
                Dim cmd As Command = Source
                ActiveConnection = cmd.ActiveConnection
                comando.CommandText = cmd.CommandText
                For Each p As Parameter In cmd.Parameters
                    comando.Parameters.Add(New SqliteParameter With {.Value = p.Value})
                Next
            Else
                comando.CommandText = Source
            End If
            If ActiveConnection Is Nothing OrElse ActiveConnection.Conexao Is Nothing Then Throw New InvalidOperationException("A conexão está fechada.")
            comando.Connection = ActiveConnection.Conexao
            Using leitor As SqliteDataReader = comando.ExecuteReader()
                For i As Integer = 0 To leitor.FieldCount - 1
                    colunas(leitor.GetName(i)) = i
                Next
                While leitor.Read()
                    Dim valores(leitor.FieldCount - 1) As Object
                    leitor.GetValues(valores)
                    linhas.Add(valores)
                End While
                estado = If(leitor.FieldCount > 0, ObjectStateEnum.adStateOpen, ObjectStateEnum.adStateClosed)
            End Using
            atual = 0
        End Sub

        Public ReadOnly Property RecordCount As Integer
            Get
                If State = ObjectStateEnum.adStateClosed Then Throw New InvalidOperationException("O recordset está fechado.")
                Return linhas.Count
            End Get
        End Property

        Public ReadOnly Property EOF As Boolean
            Get
                Return atual >= linhas.Count
            End Get
        End Property

        ''' <summary>1 for the first row; -1 past the last row.</summary>
        Public Property AbsolutePosition As Integer
            Get
                ' ADO gives adPosEOF (-3) here rather than -1.
                Return If(EOF, -1, atual + 1)
            End Get
            Set(ByVal value As Integer)
                If value < 1 Then Throw New ArgumentOutOfRangeException("AbsolutePosition", value, "Posição inválida.")
                atual = Math.Min(value, linhas.Count + 1) - 1
            End Set
        End Property

        Public Sub MoveNext()
            If EOF Then Throw New InvalidOperationException("Fim dos registros.")
            atual += 1
        End Sub

        Public ReadOnly Property Fields(ByVal Name As String) As Field
            Get
                If EOF Then Throw New InvalidOperationException("Nenhum registro atual.")
                Return New Field With {.Value = linhas(atual)(colunas(Name))}
            End Get
        End Property

        Public Sub Close()
            If State = ObjectStateEnum.adStateClosed Then Throw New InvalidOperationException("O recordset está fechado.")
            estado = ObjectStateEnum.adStateClosed
            linhas.Clear()
        End Sub
    End Class
End Namespace
