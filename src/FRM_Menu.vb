''' <summary>
''' Main MDI window: opens the book-registration and report forms as single-instance children,
''' confirms before the program closes, and runs a collapsible sidebar. Menu items, sidebar buttons
''' and context-menu items all route through the two main menu handlers via PerformClick. The
''' button's text doubles as the sidebar's open/closed state, and Timer2 collapses an opened sidebar
''' after eight seconds. The fecha flag, set on load when the database file is missing, silences
''' both the exit prompt and the thanks message.
''' </summary>
Public Class FRM_menu

#Region "Dados"
    ''' <summary>
    ''' Set True once the book form has been opened, so later clicks search MdiChildren first;
    ''' nothing here sets it back to False.
    ''' </summary>
    Public livros As Boolean
    Public relatorios As Boolean
    ''' <summary>
    ''' True only when the program is shutting itself down; FormClosing and FormClosed then skip
    ''' their dialogs.
    ''' </summary>
    Dim fecha As Boolean
#End Region
#Region "Menus"
    Private Sub SairToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SairToolStripMenuItem.Click
        ' Mono's Application.Exit skips FormClosed and its thanks message; closing the main window
        ' asks and thanks, then ends the program.
        Me.Close()
    End Sub
    Private Sub LivrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LivrosToolStripMenuItem.Click
        Dim chamaForm As New FRM_CadLivros
        With chamaForm
            ' A child is matched by Name; if the earlier one was closed the search finds nothing
            ' and a new form is shown instead.
            If livros = True Then
                For Each frm As Form In Me.MdiChildren
                    If frm.Name = chamaForm.Name Then
                        frm.Activate()
                        frm.WindowState = FormWindowState.Normal
                        Exit Sub
                    End If
                Next
            End If
            ' A new form instance is built on every click, but only reaches here and is shown when
            ' no open child matched.
            .MdiParent = Me
            .Show()
            livros = True
        End With
    End Sub
    Private Sub RelatóriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatóriosToolStripMenuItem.Click
        Dim chamaForm As New FRM_Relatorios
        With chamaForm
            ' Same single-instance check as the book form, driven by the relatorios flag.
            If relatorios = True Then
                For Each frm As Form In Me.MdiChildren
                    If frm.Name = chamaForm.Name Then
                        frm.Activate()
                        frm.WindowState = FormWindowState.Normal
                        Exit Sub
                    End If
                Next
            End If
            .MdiParent = Me
            .Show()
            relatorios = True
        End With
    End Sub
#End Region
#Region "Saida"
    Private Sub FRM_menu_FormClosed(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosedEventArgs) Handles Me.FormClosed
        If fecha = False Then
            MsgBox("Obrigado por usar o sistema " & Application.ProductName & "!" & vbCr & "Criado por Paulo Andrade", MsgBoxStyle.Information, "Obrigado!")
        End If
    End Sub
    Private Sub FRM_menu_FormClosing(ByVal sender As Object, ByVal e As System.Windows.Forms.FormClosingEventArgs) Handles Me.FormClosing
        If fecha = False Then
            ' Any answer other than Yes cancels the close and keeps the program running.
            If MsgBox("Deseja sair do sistema?", MsgBoxStyle.YesNo + MsgBoxStyle.Critical, "Confirma Sair?") <> MsgBoxResult.Yes Then
                e.Cancel = True
            End If
        End If
    End Sub
#End Region
#Region "Posição dos botões"
    Private Sub FRM_menu_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize
        With FlowLayoutPanel1
            ' Centres the panel's bottom edge on the form's midline, e.g. height 600 with panel
            ' 200 gives Top 100; at 29 or less the panel stays put and the button is not moved
            ' either.
            If Me.Height / 2 - .Height > 29 Then
                .Top = Me.Height / 2 - .Height
            Else
                Exit Sub
            End If
        End With
        With CMD_Ocultar
            ' The button sits 33 above the panel's bottom-at-midline position, e.g. 600/2 - 23 -
            ' 33 = 244, and only moves while that exceeds 62.
            If Me.Height / 2 - .Height - 33 > 62 Then
                .Top = Me.Height / 2 - .Height - 33
                ' Keeps the button against the sidebar's right edge: 0 when collapsed, 39 when
                ' expanded.
                .Left = FlowLayoutPanel1.Width
            Else
                Exit Sub
            End If
        End With
    End Sub
#End Region
#Region "Acesso rapido"
    Private Sub CMD_CadLivros_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_CadLivros.Click
        LivrosToolStripMenuItem.PerformClick()
    End Sub

    Private Sub CMD_Relatorios_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Relatorios.Click
        RelatóriosToolStripMenuItem.PerformClick()
    End Sub
#End Region
#Region "Sobre"
    Private Sub SobreToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles SobreToolStripMenuItem1.Click
        FRM_Sobre.Show()
        ' Disables the main window while the about form is shown.
        Me.Enabled = False
    End Sub
#End Region
#Region "Ajuda"
    Private Sub IndiceToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles IndiceToolStripMenuItem.Click
        Dim arqAjuda As String
        arqAjuda = Application.StartupPath & "\ajuda.chm"
        ' Dir returns an empty string when the help file does not exist.
        If Dir(arqAjuda) = "" Then
            MsgBox("Erro ao tentar abrir arquivo de ajuda!", MsgBoxStyle.Exclamation, "Erro")
        Else
            ' Opens the help file with the program the system associates with it.
            System.Diagnostics.Process.Start(arqAjuda)
        End If
    End Sub
#End Region
#Region "Load"
    Private Sub FRM_menu_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        fecha = False
        ' Testa se o Banco de dados existe!
        If Dir(Application.StartupPath & "\Banco.mdb") = "" Then
            MsgBox("Banco de dados não encontrado!" & vbCr & _
                   "O caminho " & Application.StartupPath & "\Banco.mdb não é valido!" & vbCr & _
                   "O sistema não poderá ser utilizado sem o banco de dados!", MsgBoxStyle.Exclamation, "Banco dados não encontrado")
            ' Marks the shutdown as intentional so the closing confirmation and thanks message are
            ' skipped.
            fecha = True
            Application.Exit()
        End If
        ' Under Mono the MDI client area is stacked over the sidebar; this puts it back on top.
        CMD_Ocultar.BringToFront()
        ' Starts with the sidebar collapsed; the ">" text is the state CMD_Ocultar_Click tests.
        FlowLayoutPanel1.Width = 0
        CMD_Ocultar.Left = 0
        CMD_Ocultar.Text = ">"
        ToolTip1.SetToolTip(CMD_Ocultar, "Mostrar barra lateral")

        LB_Relogio.Text = Format(Now, "dd  ""de""  MMMM  ""de""  yyyy            ") & Date.Now.ToLongTimeString & "           " & "Usuario:  " & Environment.UserName
        Timer1.Interval = 1000
        Timer1.Enabled = True
    End Sub
#End Region
#Region "Ocultar/Mostrar"
    Private Sub CMD_Ocultar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Ocultar.Click
        ' The button's text is the only record of sidebar state: ">" means collapsed, "<" means
        ' expanded.
        If CMD_Ocultar.Text = ">" Then
            FlowLayoutPanel1.Width = 39
            ' Mono leaves a panel first shown with width 0 unmapped; hiding and showing it maps it.
            FlowLayoutPanel1.Hide() : FlowLayoutPanel1.Show()
            CMD_Ocultar.Left = 39
            CMD_Ocultar.Text = "<"
            ToolTip1.SetToolTip(CMD_Ocultar, "Ocultar barra lateral")
            ' Starts the eight-second auto-collapse; Timer2_Tick clicks this button, which takes
            ' the "<" branch and disables the timer.
            Timer2.Interval = 8000
            Timer2.Enabled = True
        ElseIf CMD_Ocultar.Text = "<" Then
            FlowLayoutPanel1.Width = 0
            CMD_Ocultar.Left = 0
            CMD_Ocultar.Text = ">"
            ToolTip1.SetToolTip(CMD_Ocultar, "Mostrar barra lateral")
            Timer2.Enabled = False
        End If
    End Sub
#End Region
#Region "Relogio"
    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Rebuilds the label every second; the quoted "de" is literal text inside the date
        ' pattern.
        LB_Relogio.Text = Format(Now, "dd  ""de""  MMMM  ""de""  yyyy            ") & Date.Now.ToLongTimeString & "           " & "Usuario:  " & Environment.UserName
    End Sub
#End Region
#Region "Timer recuo menu"
    Private Sub Timer2_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer2.Tick
        ' Fires only while the sidebar is expanded, since collapsing disables Timer2, so this
        ' click always collapses it.
        CMD_Ocultar.PerformClick()
    End Sub
#End Region
#Region "Context Menu"
    Private Sub CadastrarLivrosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CadastrarLivrosToolStripMenuItem.Click
        ' Context-menu entries reuse the main menu handlers, keeping the single-instance check in
        ' one place.
        LivrosToolStripMenuItem.PerformClick()
    End Sub
    Private Sub RelatoriosToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RelatoriosToolStripMenuItem.Click
        RelatóriosToolStripMenuItem.PerformClick()
    End Sub
#End Region
End Class
