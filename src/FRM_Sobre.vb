''' <summary>
''' Shows an about box with the application name and version, the operating system, memory, user,
''' machine and domain. On load, PegaDados first stores an operating system name in the SO field,
''' and the label text then reads that field. When the form is disposed, FRM_menu is enabled again
''' and given focus. Clicking the link starts a mailto address, which opens the default mail
''' handler.
''' </summary>
Public Class FRM_Sobre
    ''' <summary>
    ''' SO is set only by PegaDados. If no case there matches, it stays Nothing, and &amp; turns
    ''' that into an empty string on the label.
    ''' </summary>
    Dim SO As String

    Private Sub FRM_Sobre_Disposed(sender As Object, e As System.EventArgs) Handles Me.Disposed
        FRM_menu.Enabled = True
        FRM_menu.Select()
    End Sub
    Private Sub FRM_Sobre_Load(sender As Object, e As EventArgs) Handles MyBase.Load

        ' This must run before the With block, because LB_SO reads SO.
        Call PegaDados()

        With Me
            .LB_Sistema.Text = Application.ProductName 'Exibe o nome do sistema
            .LB_Versao.Text = "Versão:  " & Application.ProductVersion 'Exibe a versão do sistema
            .LB_SO.Text = "Sistema Operacional:  " & SO 'Exibe o sistema operacional
            ' This shows the PlatformID enum name, for example "Win32NT", not the word size.
            .LB_Bits.Text = String.Format("Versão:  {0}", Environment.OSVersion.Platform.ToString)
            'Exibe a quantidade total de memória física instalada em megabytes(MB)
            .LB_MemoriaFisica.Text = String.Format("Memoria Fisica total:  {0} MBytes", Math.Round(My.Computer.Info.TotalPhysicalMemory / 1048576), 2)
            'Exibe a quantidade disponível de memória física em megabytes(MB)
            .LB_MemoriaDisponivel.Text = String.Format("Memoria Disponivel:  {0} MBytes", Math.Round(My.Computer.Info.AvailablePhysicalMemory / 1048576), 2)
            'Exibe o nome do usuário logado
            .LB_UserName.Text = String.Format("Usuário logado:  {0}", Environment.UserName)
            'Exibe o nome do computador
            .LB_NomePC.Text = String.Format("Nome da maquina:  {0}", Environment.MachineName)
            'Exibe o domínio do usuário
            .LB_Dominio.Text = String.Format("Domínio:  {0}", Environment.UserDomainName)
        End With
    End Sub
    Private Sub PegaDados()
        Dim SistemaOper As OperatingSystem = Environment.OSVersion

        ' Only the Win32Windows and Win32NT platforms are handled, so any other platform leaves SO
        ' unset.
        Select Case SistemaOper.Platform
            Case PlatformID.Win32Windows
                Select Case SistemaOper.Version.Minor
                    Case 0 : SO = "Windows 95."
                    Case 10
                        If SistemaOper.Version.Revision.ToString = "2222A" Then
                            SO = "Windows 98 SE."
                        Else
                            SO = "Windows 98."
                        End If
                    Case 90 : SO = "Windows Me."
                End Select
            Case PlatformID.Win32NT
                ' The NT family is split by Major, and then by Minor for 5 and 6. For example,
                ' version 6.1 gives "Windows Seven", while 6.2 matches no Minor case and leaves SO
                ' unchanged.
                Select Case SistemaOper.Version.Major
                    Case 3 : SO = "Windows NT 3.51"
                    Case 4 : SO = "Windows NT 4.0"
                    Case 5
                        Select Case SistemaOper.Version.Minor
                            Case 0 : SO = "Windows 2000"
                            Case 1 : SO = "Windows XP"
                            Case 2 : SO = "Windows Server 2003"
                        End Select
                    Case 6
                        Select Case SistemaOper.Version.Minor
                            Case 0 : SO = "Windows Vista"
                            Case 1 : SO = "Windows Seven"
                        End Select
                    ' This is reached only for a Major other than 3 to 6, so version 10.0 shows
                    ' this text.
                    Case Else : SO = "Versão não reconhecida :"
                End Select
        End Select
    End Sub

    Private Sub LinkLabel1_LinkClicked(sender As System.Object, e As System.Windows.Forms.LinkLabelLinkClickedEventArgs) Handles LinkLabel1.LinkClicked
        Process.Start("MAILTO:autor@mail.example")
    End Sub
End Class
