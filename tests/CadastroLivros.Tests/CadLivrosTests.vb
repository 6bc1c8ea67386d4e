''' <summary>
''' Drives the book registration window as a user would. Each test builds a fresh Banco.mdb with the
''' given books through Abrir, opens FRM_CadLivros from the menu, then clicks its buttons and sets
''' its boxes directly. It checks what the window shows, the texts of the message boxes it raised
''' and the rows read back from the file. Boxes are answered by a Caixas timer, so each action that
''' may raise one runs inside Aplicar or its own Caixas block, followed by Esperar. All tests share
''' the one database file and the My.Forms windows, and test parallelization is off for the
''' assembly.
''' </summary>
Public Class CadLivrosTests
    Inherits Apoio

    ''' <summary>
    ''' Joins the position label and the title box: "Registro: 2 de 3" and "B" give "Registro: 2 de
    ''' 3 B", so one assert checks both which record is current and that its fields were loaded.
    ''' </summary>
    Private Shared Function Mostrado(ByVal cad As FRM_CadLivros) As String
        Return cad.LB_Posicao.Text & " " & cad.TXT_titulo.Text
    End Function

    Private Shared Sub Preencher(ByVal cad As FRM_CadLivros, ByVal titulo As String)
        cad.TXT_titulo.Text = titulo
        cad.TXT_Autor.Text = "Graciliano Ramos"
        cad.TXT_Editora.Text = "Jose Olympio"
        cad.TXT_ano.Text = "1938"
        cad.TXT_Aquisicao.Text = "Compra"
        cad.TXT_obs.Text = "Capa dura"
        cad.TXT_Genero.Text = "Romance"
    End Sub

    ''' <summary>
    ''' Clicks Aplicar while Caixas answers the boxes with the given results in order; any box
    ''' beyond them gets its first button. Returns the texts of all boxes raised during the click
    ''' and the 100 ms wait after it.
    ''' </summary>
    Private Shared Function Aplicar(ByVal cad As FRM_CadLivros, ByVal ParamArray respostas As DialogResult()) As List(Of String)
        Using caixas As New Caixas(respostas)
            cad.CMD_Aplica.PerformClick()
            Esperar()
            Return caixas.Textos
        End Using
    End Function

    <Fact>
    Public Sub Navega_do_ultimo_ao_primeiro_e_para_nas_pontas()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"), Livro("B", "y"), Livro("C", "z"))
        Assert.Equal("Registro: 3 de 3 C", Mostrado(cad))
        cad.CMD_PRimeiro.PerformClick()
        Assert.Equal("Registro: 1 de 3 A", Mostrado(cad))
        ' Anterior on the first record, and later Proximo on the last, leave the same record
        ' shown; the window first opens on the last book.
        cad.CMD_Anterior.PerformClick()
        Assert.Equal("Registro: 1 de 3 A", Mostrado(cad))
        cad.CMD_Proximo.PerformClick()
        Assert.Equal("Registro: 2 de 3 B", Mostrado(cad))
        cad.CMD_Ultimo.PerformClick()
        cad.CMD_Proximo.PerformClick()
        Assert.Equal("Registro: 3 de 3 C", Mostrado(cad))
        cad.CMD_Anterior.PerformClick()
        Assert.Equal("Registro: 2 de 3 B", Mostrado(cad))
    End Sub

    <Fact>
    Public Sub Novo_grava_o_livro_ativo_e_o_mostra()
        Dim cad = Abrir(Of FRM_CadLivros)({"A", "x", "E", "2001", DBNull.Value, DBNull.Value, "Romance", 1})
        cad.OPT_Novo.Checked = True
        Preencher(cad, "Vidas Secas")
        Assert.Equal({"Cadastro efetuado com sucesso."}, Aplicar(cad))
        Assert.Equal("Registro: 2 de 2 Vidas Secas", Mostrado(cad))
        ' The new book is the second row, hence Cod = 2. Status reads back as 1L because SQLite
        ' integers come back as Int64. The expected values follow the order of the column names
        ' selected below.
        Assert.Equal(New Object() {"Vidas Secas", "Graciliano Ramos", "Jose Olympio", "1938", "Compra", "Capa dura", "Romance", 1L},
                     {"Titulo", "Autor", "Editora", "Ano", "Aquisicao", "Obs", "Genero", "Status"}.Select(Function(c) Ler("SELECT * FROM Livros WHERE Cod = 2", c).Single()))
    End Sub

    <Fact>
    Public Sub Novo_com_erro_do_banco_so_avisa()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"))
        cad.OPT_Novo.Checked = True
        Preencher(cad, "Vidas Secas")
        ' Renaming the table through a second connection makes the window's insert fail, and the
        ' reload that follows it fails too, so two error boxes are expected in that order.
        Executar("ALTER TABLE Livros RENAME TO Antigos")
        Dim textos = Aplicar(cad)
        Assert.StartsWith("Erro ao inserir registro", textos(0))
        Assert.StartsWith("Erro ao navegar nos registros", textos(1))
    End Sub

    <Fact>
    Public Sub Novo_recusa_cada_campo_obrigatorio_vazio()
        Dim cad = Abrir(Of FRM_CadLivros)()
        cad.OPT_Novo.Checked = True
        For Each caso In {(cad.TXT_titulo, "Titulo obrigatorio!"), (cad.TXT_Autor, "Autor obrigatorio!"), (cad.TXT_Editora, "Editora obrigatoria!"),
                          (cad.TXT_ano, "Ano obrigatorio!"), (cad.TXT_Genero, "Genero obrigatorio!")}
            ' Refilling before each case restores the field blanked in the previous round, so each
            ' round leaves exactly one required field empty; the final Ler proves that no refused
            ' case wrote a row.
            Preencher(cad, "Vidas Secas")
            caso.Item1.Text = ""
            Assert.Equal({caso.Item2}, Aplicar(cad))
        Next
        Assert.Empty(Ler("SELECT * FROM Livros", "Cod"))
    End Sub

    <Fact>
    Public Sub Alterar_grava_o_livro_mostrado_e_sem_livro_recusa()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"), Livro("B", "y"))
        cad.OPT_alterar.Checked = True
        cad.TXT_titulo.Text = "B revisto"
        Assert.Equal({"Registro atualizado com sucesso."}, Aplicar(cad))
        Assert.Equal(New Object() {"A", "B revisto"}, Ler("SELECT * FROM Livros ORDER BY Cod", "Titulo"))
        ' With only withdrawn books shown and none withdrawn, no book is selected when Alterar is
        ' pressed.
        cad.CHK_Baixado.Checked = True
        Using caixas As New Caixas()
            ' The mouse press of a click on Alterar; the message box takes its release.
            GetType(Control).GetMethod("WndProc", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(cad.OPT_alterar, {Message.Create(cad.OPT_alterar.Handle, &H201, New IntPtr(1), IntPtr.Zero)})
            Esperar()
            Assert.Equal({"Selecione um registro para alterar!"}, caixas.Textos)
            ' The option button must not keep the mouse captured once the box has taken the
            ' release.
            Assert.False(cad.OPT_alterar.Capture)
        End Using
    End Sub

    <Fact>
    Public Sub Baixar_com_sim_tira_o_livro_da_lista_e_com_nao_cancela()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"), Livro("B", "y"))
        cad.OPT_excluir.Checked = True
        ' No leaves both books active (Status 1). Yes sets B to 0 and drops it from the list,
        ' leaving A as 1 de 1.
        Assert.Equal({"Deseja baixar B?", "Operação cancelada"}, Aplicar(cad, DialogResult.No))
        Assert.Equal(New Object() {1L, 1L}, Ler("SELECT * FROM Livros ORDER BY Cod", "Status"))
        Assert.Equal({"Deseja baixar B?", "Livro baixado com sucesso!"}, Aplicar(cad, DialogResult.Yes))
        Assert.Equal(New Object() {1L, 0L}, Ler("SELECT * FROM Livros ORDER BY Cod", "Status"))
        Assert.Equal("Registro: 1 de 1 A", Mostrado(cad))
    End Sub

    <Fact>
    Public Sub Exibir_baixas_troca_entre_baixados_e_ativos()
        ' B and D are withdrawn (Status 0) and A and C are active. Each view lands on its last
        ' book: D when withdrawn books are shown, C after going back.
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"), Livro("B", "y", , 0), Livro("C", "z"), Livro("D", "w", , 0))
        cad.CHK_Baixado.Checked = True
        Assert.Equal("Registro: 2 de 2 D", Mostrado(cad))
        Assert.Equal("Livro baixado", cad.LB_Mensagem.Text)
        cad.CMD_PRimeiro.PerformClick()
        Assert.Equal("Registro: 1 de 2 B", Mostrado(cad))
        cad.CHK_Baixado.Checked = False
        Assert.Equal("Registro: 2 de 2 C", Mostrado(cad))
        Assert.Equal("", cad.LB_Mensagem.Text)
    End Sub

    <Fact>
    Public Sub Pesquisa_acha_por_parte_do_titulo_ou_avisa()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("Dom Casmurro", "Machado"), Livro("Vidas Secas", "Graciliano"))
        ' After Pesquisa, Aplicar searches by what was typed; "casm" finding "Dom Casmurro" shows
        ' a case-insensitive match on part of the title.
        cad.CMD_Pesquisa.PerformClick()
        cad.TXT_titulo.Text = "casm"
        Aplicar(cad)
        Assert.Equal("Registro: 1 de 1 Dom Casmurro Machado", Mostrado(cad) & " " & cad.TXT_Autor.Text)
        cad.CMD_Pesquisa.PerformClick()
        cad.TXT_titulo.Text = "zzz"
        Aplicar(cad)
        Assert.Equal("Registro não localizado Registro: 0 de 0", cad.LB_Mensagem.Text & " " & cad.LB_Posicao.Text)
        cad.CMD_Pesquisa.PerformClick()
        ' A code that is not a whole number makes the search fail with an error box, and the
        ' window stays in the not-found state.
        cad.TXT_Cod.Text = "1,5"
        Assert.StartsWith("Erro ao pesquisar registro", Aplicar(cad).Single())
        Assert.Equal("Registro não localizado Registro: 0 de 0", cad.LB_Mensagem.Text & " " & cad.LB_Posicao.Text)
    End Sub

    ''' <summary>
    ''' Cases: Casmurro by Graciliano fails on the author, and Casmurro with code 3 fails because 3
    ''' is Vidas Secas. Secas is found only when withdrawn books are shown, since Vidas Secas has
    ''' Status 0. Codes follow seeding order, 1 to 3.
    ''' </summary>
    <Theory>
    <InlineData("Casmurro", "Graciliano", "", False, "")>
    <InlineData("Casmurro", "Machado", "1", False, "Dom Casmurro")>
    <InlineData("Casmurro", "", "3", False, "")>
    <InlineData("Secas", "", "", False, "")>
    <InlineData("Secas", "", "3", True, "Vidas Secas")>
    Public Sub Pesquisa_exige_todos_os_campos_e_a_situacao(ByVal titulo As String, ByVal autor As String, ByVal cod As String, ByVal baixados As Boolean, ByVal achado As String)
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("Dom Casmurro", "Machado"), Livro("Memorial", "Machado"), Livro("Vidas Secas", "Graciliano", , 0))
        cad.CHK_Baixado.Checked = baixados
        cad.CMD_Pesquisa.PerformClick()
        cad.TXT_titulo.Text = titulo
        cad.TXT_Autor.Text = autor
        cad.TXT_Cod.Text = cod
        Aplicar(cad)
        ' On no match the typed title stays in the box, hence the title after "0 de 0".
        Assert.Equal(If(achado = "", "Registro: 0 de 0 " & titulo, "Registro: 1 de 1 " & achado), Mostrado(cad))
    End Sub

    <Fact>
    Public Sub Cancelar_encerra_cada_operacao_e_sem_operacao_fecha()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("A", "x"))
        For Each caso In {(New Action(Sub() cad.CMD_Pesquisa.PerformClick()), "Pesquisa cancelada"),
                          (New Action(Sub() cad.OPT_alterar.Checked = True), "Alteração cancelada"),
                          (New Action(Sub() cad.OPT_excluir.Checked = True), "Exclusão cancelada"),
                          (New Action(Sub() cad.OPT_Novo.Checked = True), "Inclusão cancelada")}
            ' Each operation is started and then cancelled; every cancel disables the edit group
            ' and shows book A again.
            caso.Item1()
            cad.CMD_Cancelar.PerformClick()
            Assert.Equal(caso.Item2, cad.LB_Mensagem.Text)
            Assert.False(cad.GroupBox1.Enabled)
            Assert.Equal("A", cad.TXT_titulo.Text)
        Next
        ' With no operation under way, Cancelar closes the window instead; the wait gives the
        ' close time to finish before IsDisposed is checked.
        cad.CMD_Cancelar.PerformClick()
        Esperar()
        Assert.True(cad.IsDisposed)
    End Sub

    <Fact>
    Public Sub Codigo_e_ano_so_aceitam_digitos_nas_duas_janelas()
        Dim cad = Abrir(Of FRM_CadLivros)()
        Dim rel As New FRM_Relatorios With {.MdiParent = cad.MdiParent}
        rel.Show()
        For Each campo In {cad.TXT_Cod, cad.TXT_ano, rel.TXT_Cod, rel.TXT_ano}
            ' Setting Text raises no key events, so keeping "19" shows that the filter acts on
            ' changed text, not only on key presses.
            campo.Text = "19x"
            Assert.Equal("19", campo.Text)
        Next
    End Sub

    <Fact>
    Public Sub Ficha_mostra_o_livro_na_previa_com_zoom_e_imprime()
        Dim cad = Abrir(Of FRM_CadLivros)(Livro("Vidas Secas", "Graciliano Ramos", "1938"), Livro("Dom Casmurro", "Machado"))
        cad.CMD_PRimeiro.PerformClick()
        cad.CMD_Ficha.PerformClick()
        Esperar()
        Dim ficha As FRM_Ficha = Global.CadastroLivros.My.MyProject.Forms.FRM_Ficha
        Assert.True(ficha.Visible)
        Assert.Equal({"1", "Vidas Secas", "Graciliano Ramos", "Editora Graciliano Ramos", "1938", "Compra", "Obs Vidas Secas", "Romance"},
                     {ficha.cod, ficha.titulo, ficha.autor, ficha.editora, ficha.ano, ficha.aquisicao, ficha.obs, ficha.genero})
        Assert.Same(ficha.Documento, ficha.Visualiza.Document)
        ' The box is in percent: 120 gives a zoom of 1.2.
        ficha.NumericUpDown1.Value = 120
        Assert.Equal(1.2, ficha.Visualiza.Zoom)
        Dim paginas As New List(Of String)
        ' This handler is added only after the first card was drawn, so only pages of the second
        ' book are counted. Each entry tells whether the page went to the preview or to the
        ' printer.
        AddHandler ficha.Documento.PrintPage, Sub(s, e) paginas.Add(If(ficha.Documento.PrintController.IsPreview, "prévia ", "papel ") & ficha.titulo)
        cad.CMD_Proximo.PerformClick()
        cad.CMD_Ficha.PerformClick()
        ficha.Visualiza.Refresh()
        Esperar()
        ' The print dialog is not a message box, so Caixas records its type name, DialogForm, and
        ' presses its OK button.
        Using caixas As New Caixas(DialogResult.OK)
            ficha.CMD_Imprimir.PerformClick()
            Assert.Equal({"DialogForm"}, caixas.Textos)
        End Using
        ' One preview page and one printed page, both of the second book, show that Ficha refilled
        ' the same card window.
        Assert.Equal({"prévia Dom Casmurro", "papel Dom Casmurro"}, paginas)
    End Sub
End Class
