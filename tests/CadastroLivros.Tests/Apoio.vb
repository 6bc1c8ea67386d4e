Imports System.Reflection

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: a Banco.mdb made from the shipped schema beside the program, the windows
''' as the program opens them, and answers to the message boxes and dialogs that they open.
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
        Executar(IO.File.ReadAllText(IO.Path.Combine(Application.StartupPath, "Banco.sql")))
        For Each l In livros
            Executar("INSERT INTO Livros (Titulo, Autor, Editora, Ano, Aquisicao, Obs, Genero, Status) VALUES (?, ?, ?, ?, ?, ?, ?, ?)", l)
        Next
    End Sub

    Protected Shared Sub Executar(ByVal sql As String, ByVal ParamArray valores As Object())
        Dim cx As New ClasseConexao
        cx.Conectar()
        Dim cmd As New ADODB.Command With {.ActiveConnection = cx.Conn, .CommandText = sql}
        For Each v In valores
            cmd.Parameters.Append(cmd.CreateParameter(, , , , v))
        Next
        Dim rs As New ADODB.Recordset
        rs.Open(cmd)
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

    ''' <summary>A new Banco.mdb with these books, and the window T opened from the Cadastro menu.</summary>
    Protected Shared Function Abrir(Of T As Form)(ByVal ParamArray livros As Object()()) As T
        NovoBanco(livros)
        Dim menu = AbrirMenu()
        ' A window that fails to open ends in a question, which is answered here so the test fails.
        Using New Caixas()
            If GetType(T) Is GetType(FRM_CadLivros) Then
                menu.LivrosToolStripMenuItem.PerformClick()
            Else
                menu.RelatóriosToolStripMenuItem.PerformClick()
            End If
            Esperar()
        End Using
        Return menu.MdiChildren.OfType(Of T)().Single()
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
''' Answers, in order, the modal windows that the program opens on this thread, and keeps their texts
''' (a dialog's type name). Each gets the button captioned with the next answer, in Mono's English,
''' else its first button; a dialog with no buttons is closed once Pronta says so, or after 10 s.
''' </summary>
Public Class Caixas
    Implements IDisposable

    Public ReadOnly Textos As New List(Of String)
    Public Pronta As Func(Of Boolean) = Function() True
    Private esperas As Integer
    Private ReadOnly respostas As Queue(Of DialogResult)
    Private WithEvents relogio As New Timer With {.Interval = 50}

    Public Sub New(ByVal ParamArray respostas As DialogResult())
        Me.respostas = New Queue(Of DialogResult)(respostas)
        relogio.Start()
    End Sub

    Private Sub relogio_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles relogio.Tick
        Dim f As Form = Application.OpenForms.Cast(Of Form)().LastOrDefault(Function(x) x.Modal AndAlso x.Visible)
        If f Is Nothing Then Return
        Dim campo = Function(nome As String) f.GetType().GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance)
        Dim botoes As IEnumerable(Of Button) = f.Controls.OfType(Of Button)()
        If campo("msgbox_text") Is Nothing Then
            If Not botoes.Any() AndAlso Not Pronta() AndAlso esperas < 200 Then esperas += 1 : Return
            Textos.Add(f.GetType().Name)
        Else
            Textos.Add(campo("msgbox_text").GetValue(f))
            botoes = CType(campo("buttons").GetValue(f), Button())
        End If
        Dim resposta As String = If(respostas.Count > 0, respostas.Dequeue().ToString(), Nothing)
        Dim botao = botoes.FirstOrDefault(Function(b) b IsNot Nothing AndAlso (resposta Is Nothing OrElse b.Text = resposta))
        If botao Is Nothing Then f.Close() Else botao.PerformClick()
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        relogio.Dispose()
    End Sub
End Class
