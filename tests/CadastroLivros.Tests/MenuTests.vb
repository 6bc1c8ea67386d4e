''' <summary>
''' Drives the main MDI window that AbrirMenu shows over a fresh Banco.mdb, clicking its menu items
''' and side-bar buttons and checking the windows, flags and labels that result. The form's own
''' timers, the clock and the side bar's auto-hide, run only while Esperar pumps messages, so each
''' timed check waits past their interval. Boxes raised on start, exit or help are answered and
''' recorded by Caixas.
''' </summary>
Public Class MenuTests
    Inherits Apoio

    <Fact>
    Public Sub Inicio_mostra_o_relogio_na_barra_de_status()
        NovoBanco()
        Dim menu = AbrirMenu()
        Dim antes As String = menu.LB_Relogio.Text
        Assert.Contains("Usuario:  " & Environment.UserName, antes)
        ' Waiting over a second lets the clock timer rewrite the label with a later time.
        Esperar(1100)
        Assert.NotEqual(antes, menu.LB_Relogio.Text)
    End Sub

    <Fact>
    Public Sub Inicio_sem_banco_avisa_e_encerra_sem_perguntar()
        ' With the file gone, the menu must report it and close by itself; Single proves that no
        ' exit question follows the notice.
        IO.File.Delete(Banco)
        Using caixas As New Caixas()
            Dim menu = AbrirMenu()
            Esperar(300)
            Assert.StartsWith("Banco de dados não encontrado!", caixas.Textos.Single())
            Assert.True(menu.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Barra_lateral_abre_fecha_e_se_esconde_sozinha()
        NovoBanco()
        Dim menu = AbrirMenu()
        menu.CMD_Ocultar.PerformClick()
        ' Opening the bar widens it to 39, flips the caption to "<" and starts an 8-second hide
        ' timer; closing it stops the timer.
        Assert.Equal(New Object() {"<", 39, 8000, True}, {menu.CMD_Ocultar.Text, menu.FlowLayoutPanel1.Width, menu.Timer2.Interval, menu.Timer2.Enabled})
        menu.CMD_Ocultar.PerformClick()
        Assert.Equal(New Object() {">", 0, False}, {menu.CMD_Ocultar.Text, menu.FlowLayoutPanel1.Width, menu.Timer2.Enabled})
        menu.CMD_Ocultar.PerformClick()
        ' On the third opening the timer is cut to 100 ms, so the 400 ms wait sees the bar hide
        ' itself as if closed by hand.
        menu.Timer2.Interval = 100
        Esperar(400)
        Assert.Equal(New Object() {">", 0, False}, {menu.CMD_Ocultar.Text, menu.FlowLayoutPanel1.Width, menu.Timer2.Enabled})
    End Sub

    <Fact>
    Public Sub Botoes_da_barra_e_menu_de_contexto_abrem_as_janelas_uma_vez()
        NovoBanco(Livro("Dom Casmurro", "Machado"))
        Dim menu = AbrirMenu()
        menu.CMD_Ocultar.PerformClick()
        ' Each window is asked for twice, from the bar and from the context menu, yet only one of
        ' each may exist.
        menu.CMD_CadLivros.PerformClick()
        menu.CadastrarLivrosToolStripMenuItem.PerformClick()
        menu.CMD_Relatorios.PerformClick()
        menu.RelatoriosToolStripMenuItem.PerformClick()
        Assert.Equal({"FRM_CadLivros", "FRM_Relatorios"}, menu.MdiChildren.Select(Function(f) f.Name).OrderBy(Function(n) n))
    End Sub

    <Fact>
    Public Sub Janela_fechada_e_aberta_de_novo_pelo_menu()
        NovoBanco()
        Dim menu = AbrirMenu()
        menu.LivrosToolStripMenuItem.PerformClick()
        Dim primeira = menu.MdiChildren.Single()
        menu.LivrosToolStripMenuItem.PerformClick()
        Assert.Same(primeira, menu.MdiChildren.Single())
        primeira.Close()
        ' Closing the child clears the livros flag, so the next click makes a new window instead
        ' of reusing the closed one.
        Assert.False(menu.livros)
        menu.LivrosToolStripMenuItem.PerformClick()
        Assert.NotSame(primeira, menu.MdiChildren.Single())
        Assert.True(menu.livros)
    End Sub

    <Fact>
    Public Sub Sair_pergunta_e_so_sai_com_sim_agradecendo()
        NovoBanco()
        Dim menu = AbrirMenu()
        Using caixas As New Caixas(DialogResult.No)
            menu.SairToolStripMenuItem.PerformClick()
            Esperar()
            Assert.Equal({"Deseja sair do sistema?"}, caixas.Textos)
            Assert.False(menu.IsDisposed)
        End Using
        ' Yes answers the exit question and OK answers the thank-you box that follows; the menu is
        ' disposed only after both.
        Using caixas As New Caixas(DialogResult.Yes, DialogResult.OK)
            menu.SairToolStripMenuItem.PerformClick()
            Esperar()
            Assert.Equal(2, caixas.Textos.Count)
            Assert.StartsWith("Obrigado por usar o sistema ", caixas.Textos(1))
            Assert.True(menu.IsDisposed)
        End Using
    End Sub

    <Fact>
    Public Sub Sobre_mostra_os_dados_e_desabilita_o_menu_ate_fechar()
        NovoBanco()
        Dim menu = AbrirMenu()
        menu.SobreToolStripMenuItem1.PerformClick()
        Esperar()
        Dim sobre As FRM_Sobre = Global.CadastroLivros.My.MyProject.Forms.FRM_Sobre
        Assert.True(sobre.Visible)
        ' The menu stays disabled while the About window is open and is enabled again once it
        ' closes.
        Assert.False(menu.Enabled)
        Assert.Matches("^Memoria Fisica total:  \d+ MBytes$", sobre.LB_MemoriaFisica.Text)
        Assert.Equal("Usuário logado:  " & Environment.UserName, sobre.LB_UserName.Text)
        Assert.Equal("Nome da maquina:  " & Environment.MachineName, sobre.LB_NomePC.Text)
        sobre.Close()
        Esperar()
        Assert.True(menu.Enabled)
    End Sub

    <Fact>
    Public Sub Indice_sem_arquivo_de_ajuda_avisa()
        NovoBanco()
        Dim menu = AbrirMenu()
        Using caixas As New Caixas()
            menu.IndiceToolStripMenuItem.PerformClick()
            Esperar()
            Assert.Equal({"Erro ao tentar abrir arquivo de ajuda!"}, caixas.Textos)
        End Using
    End Sub
End Class
