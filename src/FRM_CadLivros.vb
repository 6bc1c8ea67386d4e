''' <summary>
''' Keeps a register of books in the Livros table through one form. The user can move through
''' records one at a time, add, edit and search books, and mark a book as written off by setting its
''' Status to 0 instead of deleting the row. Each action opens a connection through cx, builds SQL
''' text and runs it into the shared recordset rs. Read actions then pass rs to PreencheForm, which
''' copies the current row into the text boxes, and the connection is closed. The option buttons and
''' the PESQUISA flag choose what CMD_Aplica does, while CHK_Baixado switches every list between
''' active rows (Status other than 0) and written-off rows (Status 0).
''' </summary>
Public Class FRM_CadLivros
    Dim sql As String
    ''' <summary>
    ''' Shared by all handlers: each one opens a new recordset here, and PreencheForm reads whatever
    ''' row it is positioned on, so a caller must open and position it first.
    ''' </summary>
    Dim rs As ADODB.Recordset
    Dim cx As New ClasseConexao
    ''' <summary>
    ''' The 1-based position of the shown record within the current filtered list, ordered by Cod;
    ''' the list is queried again on every click, so this value is the only thing that carries the
    ''' place between clicks.
    ''' </summary>
    Dim posicao As Long
    ''' <summary>
    ''' True while the form is in search mode; it sends CMD_Aplica and CMD_Cancelar down their
    ''' search branches.
    ''' </summary>
    Dim PESQUISA As Boolean

    Private Sub CMD_Anterior_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Anterior.Click
        'Navega um registro anterior 
        On Error GoTo ErrHandler
        ' The connection is opened before the SQL is built here, while the other navigation
        ' handlers open it after; either order works because the SQL text does not use the
        ' connection.
        Call DesabilitarCampos()
        cx.Conectar()
        sql = "SELECT * FROM Livros "
        If CHK_Baixado.Checked = True Then
            sql += "WHERE Status = " & 0 & " "
        Else
            sql += "WHERE Status <> " & 0 & " "
        End If
        sql += "ORDER BY Cod ASC"
        rs = New ADODB.Recordset
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' With a keyset cursor the recordset opens on its first row, so AbsolutePosition is 1
            ' here; with posicao at 5 it moves to row 4, while with posicao at 1 the test fails
            ' and the first row stays shown.
            If rs.AbsolutePosition <= posicao - 1 Then
                rs.AbsolutePosition = posicao - 1
                posicao = rs.AbsolutePosition
            End If
        End If
        GoTo Continua
ErrHandler:
        MsgBox("Erro ao navegar nos registros" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
        rs = Nothing
        cx.desconectar()
Continua:
        Call PreencheForm()
        rs = Nothing
        cx.desconectar()
    End Sub

    Private Sub CMD_Aplica_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Aplica.Click
        'Finaliza as opcoes NOVO/ALTERAR/EXCLUIR/PESQUISAR
        With Me
            ' Does nothing unless a mode is active, so a click with no option chosen has no
            ' effect.
            If PESQUISA = True Or .OPT_alterar.Checked = True Or .OPT_excluir.Checked = True Or .OPT_Novo.Checked = True Then
                .LB_Posicao.Text = ""
                ' Write-off is checked before search and before validation, so it runs even when
                ' the text fields are empty.
                If .OPT_excluir.Checked = True Then
                    'Aplica exclusao
                    If MsgBox("Deseja baixar " + .TXT_titulo.Text + "?", MsgBoxStyle.Information + MsgBoxStyle.YesNo, "Atenção") = MsgBoxResult.No Then
                        MsgBox("Operação cancelada", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    Else
                        Call Excluir()
                    End If
                ElseIf PESQUISA = True Then
                    'aplica pesquisa
                    Call PESQUISAR()
                Else
                    'Aplica inclusao
                    If .TXT_titulo.Text = "" Then
                        MsgBox("Titulo obrigatorio!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    End If
                    If .TXT_Autor.Text = "" Then
                        MsgBox("Autor obrigatorio!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    End If
                    If .TXT_Editora.Text = "" Then
                        MsgBox("Editora obrigatoria!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    End If
                    If .TXT_ano.Text = "" Then
                        MsgBox("Ano obrigatorio!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    End If
                    If .TXT_Genero.Text = "" Then
                        MsgBox("Genero obrigatorio!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Atenção")
                        Exit Sub
                    End If
                    If .OPT_Novo.Checked = True Then
                        Call incluir()
                    End If
                    If .OPT_alterar.Checked = True Then
                        Call alterar(1)
                    End If
                End If
            End If
        End With
    End Sub

    Private Sub CMD_Cancelar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Cancelar.Click
        'Cancela uma operação e/ou fecha o FORM
        With Me
            ' Leaving search or insert reloads the last record, because the fields were cleared
            ' when that mode began; edit and write-off only lock the fields and leave their
            ' contents as they are.
            If PESQUISA = True Then
                Me.CMD_Ultimo.PerformClick()
                PESQUISA = False
                .LB_Mensagem.Text = "Pesquisa cancelada"
            Else
                If .OPT_alterar.Checked = True Then
                    DesabilitarCampos()
                    .LB_Mensagem.Text = "Alteração cancelada"
                Else
                    If .OPT_excluir.Checked = True Then
                        DesabilitarCampos()
                        .LB_Mensagem.Text = "Exclusão cancelada"
                    Else
                        If .OPT_Novo.Checked = True Then
                            Me.CMD_Ultimo.PerformClick()
                            .LB_Mensagem.Text = "Inclusão cancelada"
                        Else
                            ' With no mode active, Cancel closes the form.
                            Me.Close()
                        End If
                    End If
                End If
            End If
        End With
    End Sub
    Private Sub CMD_Pesquisa_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Pesquisa.Click
        'Inicia pesquisa 
        Call HabilitarCampos(True)
        PESQUISA = True
        With Me
            ' The option buttons are disabled so that search cannot be mixed with another mode;
            ' DesabilitarCampos enables them again once the search ends.
            .OPT_alterar.Enabled = False
            .OPT_Novo.Enabled = False
            .OPT_excluir.Enabled = False
            ' Cod is editable only in search mode, since DesabilitarCampos turns it off and insert
            ' and edit leave it disabled.
            .TXT_Cod.Enabled = True
            .TXT_Cod.Select()
            .LB_Mensagem.Text = "Pesquisando registros"
        End With
    End Sub

    Private Sub CMD_PRimeiro_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_PRimeiro.Click
        'Navega para o primeiro registro
        On Error GoTo ErrHandler
        Call DesabilitarCampos()
        sql = "SELECT * FROM Livros "
        If CHK_Baixado.Checked = True Then
            sql += "WHERE Status = " & 0 & " "
        Else
            sql += "WHERE Status <> " & 0 & " "
        End If
        sql += "ORDER BY Cod ASC"
        rs = New ADODB.Recordset
        cx.Conectar()
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' Moves to row 1 and records it as the current position.
            rs.AbsolutePosition = 1
            posicao = rs.AbsolutePosition
        End If
        GoTo Continua
ErrHandler:
        MsgBox("Erro ao navegar nos registros" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
        rs = Nothing
        cx.desconectar()
        Exit Sub
Continua:
        Call PreencheForm()
        rs = Nothing
        cx.desconectar()
    End Sub

    Private Sub CMD_Proximo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Proximo.Click
        'Navega para o proximo registro
        On Error GoTo ErrHandler
        Call DesabilitarCampos()
        sql = "SELECT * FROM Livros "
        If CHK_Baixado.Checked = True Then
            sql += "WHERE Status = " & 0 & " "
        Else
            sql += "WHERE Status <> " & 0 & " "
        End If
        sql += "ORDER BY Cod ASC"
        rs = New ADODB.Recordset
        cx.Conectar()
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' Moves one row forward, or onto the last row when that would go past the end; with 10
            ' rows and posicao at 9 the recordset goes to row 10.
            If posicao + 1 <= rs.RecordCount Then
                rs.AbsolutePosition = posicao + 1
            Else
                If rs.RecordCount <> 0 Then
                    rs.AbsolutePosition = rs.RecordCount
                End If
            End If
            If rs.AbsolutePosition >= posicao Or rs.AbsolutePosition >= 0 Then
                posicao = rs.AbsolutePosition
            End If
        End If

        GoTo Continua
ErrHandler:
        MsgBox("Erro ao navegar nos registros" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
        rs = Nothing
        cx.desconectar()
        Exit Sub
Continua:
        ' Reaching the last row hands the display to CMD_Ultimo, which queries the list again and
        ' shows that row; in every other case the current row is shown here.
        If posicao = rs.RecordCount Then
            rs = Nothing
            cx.desconectar()
            Me.CMD_Ultimo.PerformClick()
        Else
            Call PreencheForm()
            rs = Nothing
            cx.desconectar()
        End If
    End Sub

    Private Sub CMD_Ultimo_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Ultimo.Click
        'Navega pro ultimo registro
        On Error GoTo ErrHandler
        Call DesabilitarCampos()
        sql = "SELECT * FROM Livros "
        If CHK_Baixado.Checked = True Then
            sql += "WHERE Status = " & 0 & " "
        Else
            sql += "WHERE Status <> " & 0 & " "
        End If
        sql += "ORDER BY Cod ASC"
        rs = New ADODB.Recordset
        cx.Conectar()
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        If rs.RecordCount > 0 Then
            ' posicao becomes the row count, so with 10 active books it becomes 10 and the
            ' position label reads 10 of 10.
            rs.AbsolutePosition = rs.RecordCount
            posicao = rs.AbsolutePosition
        End If
        GoTo Continua
ErrHandler:
        MsgBox("Erro ao navegar nos registros" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
        rs = Nothing
        cx.desconectar()
        Exit Sub
Continua:
        Call PreencheForm()
        rs = Nothing
        cx.desconectar()
    End Sub

    Private Sub OPT_alterar_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPT_alterar.CheckedChanged
        'SE habilitar OPT alterar....
        If TXT_Cod.Text = "" And OPT_alterar.Checked = True Then
            MsgBox("Selecione um registro para alterar!", MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
            Me.CMD_Ultimo.PerformClick()
            ' Under Mono the mouse press that checked the button is captured after the message box has taken
            ' its release, so every later click would come back here: the capture is let go.
            BeginInvoke(New MethodInvoker(Sub() OPT_alterar.Capture = False))
        Else
            ' False keeps the loaded values so they can be edited, and TXT_Cod stays disabled, so
            ' the key that alterar uses cannot change.
            Call HabilitarCampos(False)
            TXT_ano.Select()
            LB_Mensagem.Text = "Alterando registro"
            OPT_excluir.Enabled = False
            OPT_Novo.Enabled = False
            PESQUISA = False
        End If
    End Sub

    Private Sub OPT_excluir_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPT_excluir.CheckedChanged
        'Se habilita OPT_excluir..
        LB_Mensagem.Text = "Confirmar baixa"
    End Sub

    Private Sub OPT_Novo_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OPT_Novo.CheckedChanged
        'SE ativar OPT_novo...
        Call HabilitarCampos(True)
        TXT_ano.Select()
        LB_Mensagem.Text = "Incluindo novo registro"
        PESQUISA = False
        OPT_alterar.Enabled = False
        OPT_excluir.Enabled = False
        ' The suggestion lists are built again from every row each time insert mode is chosen, so
        ' they follow any change made since the last time.
        TXT_Cod.AutoCompleteCustomSource.Clear()
        TXT_ano.AutoCompleteCustomSource.Clear()
        TXT_titulo.AutoCompleteCustomSource.Clear()
        TXT_Autor.AutoCompleteCustomSource.Clear()
        TXT_Editora.AutoCompleteCustomSource.Clear()
        TXT_ano.AutoCompleteCustomSource.Clear()
        TXT_Aquisicao.AutoCompleteCustomSource.Clear()
        TXT_obs.AutoCompleteCustomSource.Clear()
        TXT_Genero.AutoCompleteCustomSource.Clear()
        cx.Conectar()
        rs = New ADODB.Recordset
        sql = "SELECT DISTINCT * FROM Livros"
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While rs.EOF = False
            TXT_Cod.AutoCompleteCustomSource.Add(rs.Fields("Cod").Value)
            ' Joining with an empty string turns a null database field into empty text before it
            ' is added to the list.
            TXT_ano.AutoCompleteCustomSource.Add(rs.Fields("Ano").Value & "")
            TXT_titulo.AutoCompleteCustomSource.Add(rs.Fields("titulo").Value & "")
            TXT_Autor.AutoCompleteCustomSource.Add(rs.Fields("Autor").Value & "")
            TXT_Editora.AutoCompleteCustomSource.Add(rs.Fields("editora").Value & "")
            TXT_ano.AutoCompleteCustomSource.Add(rs.Fields("ano").Value & "")
            TXT_Aquisicao.AutoCompleteCustomSource.Add(rs.Fields("aquisicao").Value & "")
            TXT_obs.AutoCompleteCustomSource.Add(rs.Fields("obs").Value & "")
            TXT_Genero.AutoCompleteCustomSource.Add(rs.Fields("genero").Value & "")
            rs.MoveNext()
        End While
        rs = Nothing
        cx.desconectar()
    End Sub

    Private Sub FRM_CadLivros_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        'Carrega formulario
        Call DesabilitarCampos()
        LB_Mensagem.Text = ""
        CMD_Pesquisa.Select()
        Me.CMD_Ultimo.PerformClick()
        PESQUISA = False
    End Sub

    Private Sub alterar(ByVal excluido As Integer)
        'Altera registro
        Dim msg As String
        With Me
            On Error GoTo ErrHandler
            rs = New ADODB.Recordset
            cx.Conectar()
            sql = "UPDATE Livros"
            ' Each text value is put inside single quotes, and any quote inside the value is
            ' doubled, so a title such as O'Neil is stored as typed.
            sql += " SET ano = " & "'" & Replace(.TXT_ano.Text, "'", "''") & "'"
            sql += ", titulo = " & "'" & Replace(.TXT_titulo.Text, "'", "''") & "'"
            sql += ", autor = " & "'" & Replace(.TXT_Autor.Text, "'", "''") & "'"
            sql += ", editora = " & "'" & Replace(.TXT_Editora.Text, "'", "''") & "'"
            sql += ", aquisicao = " & "'" & Replace(.TXT_Aquisicao.Text, "'", "''") & "'"
            sql += ", obs = " & "'" & Replace(.TXT_obs.Text, "'", "''") & "'"
            sql += ", genero = " & "'" & Replace(.TXT_Genero.Text, "'", "''") & "'"
            ' Status is set to 1 on every edit, so editing a written-off book returns it to the
            ' active list.
            sql += ", status = 1"
            sql += " WHERE cod = " & .TXT_Cod.Text
            rs = New ADODB.Recordset
            rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenUnspecified, ADODB.LockTypeEnum.adLockUnspecified)
            msg = "Registro atualizado com sucesso."
            .LB_Mensagem.Text = msg
            MsgBox(msg, vbOKOnly + vbInformation, "Sucesso")
            rs = Nothing
            GoTo Continua
ErrHandler:
            MsgBox("Erro ao alterar registro" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
Continua:
            Call DesabilitarCampos()
            cx.desconectar()
            ' Clearing and then setting the checkbox raises its CheckedChanged handler twice,
            ' which reloads the written-off list; the edited book is no longer in that list, since
            ' its Status is now 1.
            If .CHK_Baixado.Checked = True Then
                .CHK_Baixado.Checked = False
                .CHK_Baixado.Checked = True
            End If
        End With
    End Sub

    Private Sub DesabilitarCampos()
        'Desabilita controles não utilizados
        With Me
            .TXT_Cod.Enabled = False
            ' Unchecking an option raises its CheckedChanged handler, which may enable the group
            ' box or clear fields; the Enabled lines that follow run after those handlers, so the
            ' form always ends up locked.
            .OPT_alterar.Checked = False
            .OPT_excluir.Checked = False
            .OPT_Novo.Checked = False
            .OPT_alterar.Enabled = True
            .OPT_excluir.Enabled = True
            .OPT_Novo.Enabled = True
            .GroupBox1.Enabled = False
        End With
    End Sub

    ''' <summary>
    ''' limp set to True also clears every field, which is used for insert, search and list
    ''' switching; False only unlocks the fields.
    ''' </summary>
    Private Sub HabilitarCampos(ByVal limp As Boolean)
        'REATIVA os campos e limpa os mesmos
        With Me
            .GroupBox1.Enabled = True
            .LB_Posicao.Text = ""
            .LB_Mensagem.Text = ""
            If limp = True Then
                .TXT_titulo.Text = ""
                .TXT_Autor.Text = ""
                .TXT_Cod.Text = ""
                .TXT_Editora.Text = ""
                .TXT_ano.Text = ""
                .TXT_Aquisicao.Text = ""
                .TXT_obs.Text = ""
                .TXT_Genero.Text = ""
            End If
        End With
    End Sub

    Private Sub incluir()
        'Inclui registro
        With Me
            On Error GoTo ErrHandler
            rs = New ADODB.Recordset
            cx.Conectar()
            sql = "INSERT INTO Livros("
            ' Cod is not in the column list, so this statement gives the new row no Cod value.
            sql += "Titulo, Autor, Editora, Ano, Aquisicao, Obs, Genero, Status)"
            sql += " VALUES ("
            sql += " '" & Replace(.TXT_titulo.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_Autor.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_Editora.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_ano.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_Aquisicao.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_obs.Text, "'", "''") & "'"
            sql += ", '" & Replace(.TXT_Genero.Text, "'", "''") & "'"
            ' New books start active, with Status 1.
            sql += ", 1"
            sql += ")"
            rs = New ADODB.Recordset
            rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenUnspecified, ADODB.LockTypeEnum.adLockUnspecified)
            .LB_Mensagem.Text = "Cadastro efetuado com sucesso."
            MsgBox("Cadastro efetuado com sucesso.", vbOKOnly + vbInformation, "Sucesso")
            rs = Nothing
            GoTo Continua
ErrHandler:
            MsgBox("Erro ao inserir registro" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
            If rs.State = ADODB.ObjectStateEnum.adStateOpen Then rs.Close()
Continua:
            rs = Nothing
            cx.desconectar()
            ' The last record is shown after both a successful and a failed insert.
            Me.CMD_Ultimo.PerformClick()
        End With
    End Sub

    Private Sub PESQUISAR()
        'Inicia pesquisa
        On Error GoTo ErrHandler
        rs = New ADODB.Recordset
        With Me
            ' Each filled field adds a condition ending in AND, and the closing COD <> 0 term
            ' always completes the chain. For example, the title Dom with the checkbox off gives:
            ' WHERE titulo LIKE '%Dom%' AND Status =1 AND COD <> 0.
            sql = "SELECT * FROM Livros WHERE "
            If Not .TXT_Cod.Text = "" Then
                ' Cod is matched exactly and without quotes, while every other field is a
                ' substring match with LIKE.
                sql += "COD = " & .TXT_Cod.Text & " AND "
            End If
            If Not .TXT_titulo.Text = "" Then
                sql += "titulo LIKE " & "'%" & Replace(.TXT_titulo.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_Autor.Text = "" Then
                sql += "autor LIKE " & "'%" & Replace(.TXT_Autor.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_Editora.Text = "" Then
                sql += "editora LIKE " & "'%" & Replace(.TXT_Editora.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_ano.Text = "" Then
                sql += "ano LIKE " & "'%" & Replace(.TXT_ano.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_Aquisicao.Text = "" Then
                sql += "aquisicao LIKE " & "'%" & Replace(.TXT_Aquisicao.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_obs.Text = "" Then
                sql += "obs LIKE " & "'%" & Replace(.TXT_obs.Text, "'", "''") & "%' AND "
            End If
            If Not .TXT_Genero.Text = "" Then
                sql += "genero LIKE " & "'%" & Replace(.TXT_Genero.Text, "'", "''") & "%' AND "
            End If
            If .CHK_Baixado.Checked = True Then
                sql += "Status =" & 0 & " AND "
            End If
            If .CHK_Baixado.Checked = False Then
                sql += "Status =" & 1 & " AND "
            End If
            sql += "COD <> " & 0
            cx.Conectar()
            rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' For a query that returns rows this is 1, the first match.
            posicao = rs.AbsolutePosition
        End With
        GoTo Continua
ErrHandler:
        MsgBox("Erro ao pesquisar registro" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
Continua:
        ' A query that failed leaves the recordset closed, so that case is reported the same way
        ' as no match.
        If rs.State = ADODB.ObjectStateEnum.adStateClosed OrElse rs.RecordCount <= 0 Then
            LB_Mensagem.Text = "Registro não localizado"
            LB_Posicao.Text = "Registro: " & 0 & " de " & 0
        Else
            LB_Mensagem.Text = "Registro localizado"
            Call PreencheForm()
        End If
        rs = Nothing
        cx.desconectar()
        ' Search mode always ends here, whether or not a record was found.
        PESQUISA = False
        Call DesabilitarCampos()
    End Sub

    Public Sub PreencheForm()
        ' Errors are skipped line by line, so a missing field or an empty recordset leaves the
        ' fields it cannot fill unchanged.
        On Error Resume Next
        With Me
            If rs.Fields("COD").Value <> "" Then
                .TXT_Cod.Text = rs.Fields("cod").Value
                .TXT_titulo.Text = rs.Fields("Titulo").Value & ""
                .TXT_Autor.Text = rs.Fields("Autor").Value & ""
                .TXT_Editora.Text = rs.Fields("Editora").Value & ""
                .TXT_ano.Text = rs.Fields("Ano").Value & ""
                .TXT_Aquisicao.Text = rs.Fields("aquisicao").Value & ""
                .TXT_obs.Text = rs.Fields("obs").Value & ""
                .TXT_Genero.Text = rs.Fields("genero").Value & ""
                ' Status 0 marks a written-off book, and this message shows that state while the
                ' record is displayed.
                If rs.Fields("status").Value = 0 Then
                    LB_Mensagem.Text = "Livro baixado"
                Else
                    LB_Mensagem.Text = ""
                End If
            End If
            ' Shows, for example, Registro: 4 de 10, using posicao and the size of the recordset
            ' that is open.
            .LB_Posicao.Text = "Registro: " & posicao & " de " & rs.RecordCount
        End With
    End Sub

    Private Sub Excluir()
        'Exclui REGISTRO SELECIONADO
        On Error GoTo ErrHandler
        rs = New ADODB.Recordset
        cx.Conectar()
        sql = "UPDATE Livros "
        ' Write-off only sets Status to 0 and the row stays in the table, so the written-off list
        ' can still show it.
        sql += "SET Status = " & 0
        sql += " WHERE Cod = " & Me.TXT_Cod.Text
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        cx.desconectar()
        rs = Nothing
        Me.CMD_Ultimo.PerformClick()
        Me.LB_Mensagem.Text = "Livro baixado com sucesso"
        MsgBox("Livro baixado com sucesso!", MsgBoxStyle.Information + MsgBoxStyle.OkOnly, "Baixa efetuada!")
        ' Setting the checkbox on and then off ends on the active list: if it was off, both
        ' changes reload the list; if it was already on, only the second change raises the
        ' handler.
        Me.CHK_Baixado.Checked = True
        Me.CHK_Baixado.Checked = False
        Exit Sub
ErrHandler:
        MsgBox("Erro ao baixar registro" + vbCr + "==> " + Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
        cx.desconectar()
        rs = Nothing
    End Sub

    Private Sub FRM_CadLivros_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'Seta flag setada para PROVOCAR CODE SENSE DO MENU PRINCIPAL
        FRM_menu.livros = False
    End Sub

    Private Sub CMD_Ficha_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Ficha.Click
        'Abre tela com ficha de livro
        On Error GoTo ErrHandler
        ' Does nothing when no record is loaded.
        If TXT_Cod.Text = "" Then Exit Sub
        With FRM_Ficha
            .Text = "Ficha Tecnica livro " & TXT_titulo.Text
            .titulo = TXT_titulo.Text
            .autor = TXT_Autor.Text
            .editora = TXT_Editora.Text
            .ano = TXT_ano.Text
            .aquisicao = TXT_Aquisicao.Text
            .obs = TXT_obs.Text
            .genero = TXT_Genero.Text
            .cod = TXT_Cod.Text
            .Show()
            ' The preview is drawn again so that it uses the values just passed in, even when the
            ' sheet form was already open.
            .Visualiza.InvalidatePreview()
            .Select()
        End With
        Exit Sub
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation + MsgBoxStyle.OkOnly, "Erro")
    End Sub

    Private Sub CHK_Baixado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_Baixado.CheckedChanged
        'SImula um soft delete. Controla somente os livros ativos.
        'ao clicar em mostrar baixados, vai exibir somente os que estão em status 0
        'DIFERE: registro normal = 1, registro baixado = 0
        Call HabilitarCampos(True)
        ' posicao is reset because the list changes; CMD_Ultimo then sets it to the row count of
        ' the new list.
        posicao = 0
        Me.CMD_Ultimo.PerformClick()
    End Sub

    Private Sub TXT_ano_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_ano.TextChanged
        'SE não forem digitados numeros, retira ultimo caractere
        If Not IsNumeric(TXT_ano.Text) And Not TXT_ano.Text = "" Then
            ' Setting Text raises this handler again, so characters are removed from the end until
            ' the text is numeric or empty. For example, pasting ab12 gives ab1, then ab, then a,
            ' then empty. IsNumeric also accepts signs and decimal separators, so those are kept.
            TXT_ano.Text = TXT_ano.Text.Substring(0, TXT_ano.Text.Length - 1)
        End If
    End Sub

    Private Sub TXT_Cod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Cod.TextChanged
        'SE não forem digitados numeros, retira ultimo caractere
        If Not IsNumeric(TXT_Cod.Text) And Not TXT_Cod.Text = "" Then
            ' Works the same way as the Ano filter. Because TXT_Cod is typed into only in search
            ' mode, it keeps the Cod criterion numeric before it is joined into the SQL without
            ' quotes.
            TXT_Cod.Text = TXT_Cod.Text.Substring(0, TXT_Cod.Text.Length - 1)
        End If
    End Sub
End Class
