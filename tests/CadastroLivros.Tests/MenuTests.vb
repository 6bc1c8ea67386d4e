Public Class MenuTests
    Inherits Apoio

    <Fact>
    Public Sub Inicio_mostra_o_relogio_na_barra_de_status()
        NovoBanco()
        Dim menu = AbrirMenu()
        Dim antes As String = menu.LB_Relogio.Text
        Assert.Contains("Usuario:  " & Environment.UserName, antes)
        Esperar(1100)
        Assert.NotEqual(antes, menu.LB_Relogio.Text)
    End Sub

    <Fact>
    Public Sub Inicio_sem_banco_avisa_e_encerra()
        IO.File.Delete(Banco)
        Using caixas As New Caixas()
            Dim menu = AbrirMenu()
            Esperar(300)
            Assert.StartsWith("Banco de dados não encontrado!", caixas.Textos.Single())
            Assert.True(menu.IsDisposed)
        End Using
    End Sub
End Class
