Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a Banco.mdb made from the shipped schema beside the program, the forms as
''' the program makes them, and answers to the message boxes that they open.
''' </summary>
Public MustInherit Class Apoio
    Implements IDisposable

    Protected Shared ReadOnly Banco As String = IO.Path.Combine(Application.StartupPath, "Banco.mdb")

    ''' <summary>A book: título, autor, editora, ano, aquisição, obs, gênero, status.</summary>
    Protected Shared Function Livro(ByVal titulo As String, ByVal autor As String, Optional ByVal ano As String = "2001", Optional ByVal status As Integer = 1) As Object()
        Return {titulo, autor, "Editora " & autor, ano, "Compra", "Obs " & titulo, "Romance", status}
    End Function

    Protected Shared Sub NovoBanco(ByVal ParamArray livros As Object()())
        IO.File.WriteAllBytes(Banco, New Byte() {})
        Dim cx As New ClasseConexao
        cx.Conectar()
        Dim rs As New ADODB.Recordset
        rs.Open(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Banco.sql")), cx.Conn)
        For Each l In livros
            Dim cmd As New ADODB.Command With {.ActiveConnection = cx.Conn,
                .CommandText = "INSERT INTO Livros (Titulo, Autor, Editora, Ano, Aquisicao, Obs, Genero, Status) VALUES (?, ?, ?, ?, ?, ?, ?, ?)"}
            For Each v In l
                cmd.Parameters.Append(cmd.CreateParameter(, , , , v))
            Next
            rs.Open(cmd)
        Next
        cx.desconectar()
    End Sub

    ''' <summary>The named field of each row that the query gives, read back from Banco.mdb.</summary>
    Protected Shared Function Ler(ByVal sql As String, ByVal campo As String) As List(Of Object)
        Dim cx As New ClasseConexao
        Dim rs As New ADODB.Recordset
        Dim valores As New List(Of Object)
        cx.Conectar()
        rs.Open(sql, cx.Conn)
        While Not rs.EOF
            valores.Add(rs.Fields(campo).Value)
            rs.MoveNext()
        End While
        cx.desconectar()
        Return valores
    End Function

    ''' <summary>FRM_menu as My.Forms makes it for the program, shown.</summary>
    Protected Shared Function AbrirMenu() As FRM_menu
        Dim menu As FRM_menu = Global.CadastroLivros.My.MyProject.Forms.FRM_menu
        menu.Show()
        Esperar()
        Return menu
    End Function

    Protected Shared Sub Esperar(Optional ByVal ms As Integer = 100)
        Dim fim As Date = Now.AddMilliseconds(ms)
        Do
            Application.DoEvents()
            Threading.Thread.Sleep(5)
        Loop While Now < fim
    End Sub

    ''' <summary>Closes every window that the test left open, saying Yes to the exit question.</summary>
    Public Sub Dispose() Implements IDisposable.Dispose
        Using New Caixas(DialogResult.Yes)
            For Each f As Form In New List(Of Form)(Application.OpenForms.Cast(Of Form)())
                If Not f.IsDisposed Then f.Close()
            Next
            Esperar()
        End Using
    End Sub
End Class

''' <summary>
''' Answers, in order, the modal windows that the program opens on this thread, and keeps their texts.
''' A message box gets the next answer (else its first button, found by Mono's English caption); any other dialog is closed.
''' </summary>
Public Class Caixas
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Private ReadOnly respostas As Queue(Of DialogResult)
    Private WithEvents relogio As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray respostas As DialogResult())
        Me.respostas = New Queue(Of DialogResult)(respostas)
        relogio.Start()
    End Sub

    Private Sub relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles relogio.Tick
        For Each f As Form In Application.OpenForms
            If Not f.Modal Then Continue For
            Dim texto As FieldInfo = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
            If texto Is Nothing Then
                Textos.Add(f.GetType().Name)
                f.Close()
                Return
            End If
            Textos.Add(texto.GetValue(f))
            Dim botoes As Button() = f.GetType().GetField("buttons", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f)
            Dim resposta As String = If(respostas.Count > 0, respostas.Dequeue().ToString(), botoes(0).Text)
            botoes.First(Function(b) b IsNot Nothing AndAlso b.Text = resposta).PerformClick()
            Return
        Next
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        relogio.Dispose()
    End Sub
End Class
