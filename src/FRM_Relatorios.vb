''' <summary>
''' A book-listing report window that reads the book table once to fill the text boxes' autocomplete
''' lists, then rebuilds a filtered, sorted grid each time a filter box, the status check box or a
''' sort box changes, or the timer fires. Filtrar turns the non-empty boxes into a parameterized
''' query and copies the recordset into a DataTable bound to DataGridView1. The grid is then the
''' only source the print routine reads. Printing runs through the print dialog, the preview dialog
''' and the PrintPage handler, which carries its row and page position between calls in the fields
''' linhaInicial and paginaAtual and resets them when a job ends. The connection is opened and
''' closed around each query.
''' </summary>
Public Class FRM_Relatorios
    ''' <summary>
    ''' Connection wrapper used by each query: opened with Conectar before reading and closed with
    ''' desconectar after it, so no method expects it to stay open between calls.
    ''' </summary>
    Private cx As New ClasseConexao()
    ''' <summary>
    ''' Load and Filtrar each create a new Recordset here and set it back to Nothing once they have
    ''' read it.
    ''' </summary>
    Private rs As ADODB.Recordset
    Private sql As String
    ''' <summary>
    ''' Column names picked by the three sort boxes. Each stays Nothing until its box is changed,
    ''' and Filtrar appends one only while its box shows text.
    ''' </summary>
    Private ordem1, ordem2, ordem3 As String
    ''' <summary>
    ''' Page number drawn in the footer. PrintPage advances it and sets it back to 1 once the last
    ''' page is drawn.
    ''' </summary>
    Private paginaAtual As Long = 1
    ''' <summary>
    ''' Grid row that the next PrintPage call starts from. It begins at 0 and returns to 0 when a
    ''' job ends, so each preview or print starts at the first row.
    ''' </summary>
    Private linhaInicial As Integer

    Private Sub FRM_Relatorios_Disposed(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Disposed
        'After the Form Disposes, the link is no longer available, set the clicked property back to false
        FRM_menu.relatorios = False
    End Sub

    Private Sub FRM_Relatorios_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        cx.Conectar()
        rs = New ADODB.Recordset
        sql = "SELECT * FROM LIVROS"
        rs.Open(sql, cx.Conn, ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
        While Not rs.EOF
            TXT_Cod.AutoCompleteCustomSource.Add(rs.Fields("Cod").Value)
            ' Appending "" turns a database null into an empty string before it is added to the
            ' list; Cod is added as it comes.
            TXT_ano.AutoCompleteCustomSource.Add(rs.Fields("Ano").Value & "")
            TXT_titulo.AutoCompleteCustomSource.Add(rs.Fields("titulo").Value & "")
            TXT_Autor.AutoCompleteCustomSource.Add(rs.Fields("Autor").Value & "")
            TXT_Editora.AutoCompleteCustomSource.Add(rs.Fields("editora").Value & "")
            TXT_Aquisicao.AutoCompleteCustomSource.Add(rs.Fields("aquisicao").Value & "")
            TXT_obs.AutoCompleteCustomSource.Add(rs.Fields("obs").Value & "")
            TXT_Genero.AutoCompleteCustomSource.Add(rs.Fields("genero").Value & "")
            rs.MoveNext()
        End While
        rs = Nothing
        cx.desconectar()
        With Me
            ' The three sort lists hold the same eight captions. The CBO_Ordem handlers map each
            ' caption to a column name, so these captions must match their Case labels exactly,
            ' accents included.
            With .CBO_Ordem1.Items
                .Add("Código")
                .Add("Ano")
                .Add("Titulo")
                .Add("Autor")
                .Add("Editora")
                .Add("Genero")
                .Add("Aquisição")
                .Add("Observação")
            End With
            With .CBO_Ordem2.Items
                .Add("Código")
                .Add("Ano")
                .Add("Titulo")
                .Add("Autor")
                .Add("Editora")
                .Add("Genero")
                .Add("Aquisição")
                .Add("Observação")
            End With
            With .CBO_Ordem3.Items
                .Add("Código")
                .Add("Ano")
                .Add("Titulo")
                .Add("Autor")
                .Add("Editora")
                .Add("Genero")
                .Add("Aquisição")
                .Add("Observação")
            End With
        End With
        ' The window opens with the full listing, limited only by the status clause from the check
        ' box and by Cod <> 0.
        Filtrar()
        ' Every 5000 ms the timer reruns Filtrar, so changes made elsewhere appear without user
        ' action, and the grid is rebound each time.
        Timer1.Interval = 5000
        Timer1.Enabled = True
        ' The preview dialog's toolbars are found by type, and each one gets
        ' Visualizacao_ButtonClick alongside its own handlers.
        For Each barra In PrintPreviewDialog1.Controls.OfType(Of ToolBar)()
            AddHandler barra.ButtonClick, AddressOf Visualizacao_ButtonClick
        Next
    End Sub

    ''' <summary>
    ''' Mono's preview dialog leaves its print button (the first one) doing nothing: this sends the
    ''' listing to the printer, past the preview's own controller.
    ''' </summary>
    Private Sub Visualizacao_ButtonClick(ByVal sender As Object, ByVal e As ToolBarButtonClickEventArgs)
        ' Only the first button is handled here. Print raises PrintPage again from linhaInicial,
        ' which is back at 0 after a preview that ran to its last page.
        If e.Button Is CType(sender, ToolBar).Buttons(0) Then
            Documento.PrintController = New Printing.StandardPrintController
            Documento.Print()
        End If
    End Sub

    ''' <summary>
    ''' Maps the shown caption to a real column name. Any other text falls back to Cod, so only
    ''' these eight names can reach the ORDER BY clause. Filtrar then reruns so the grid follows the
    ''' new order.
    ''' </summary>
    Private Sub CBO_Ordem1_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBO_Ordem1.SelectedIndexChanged
        Select Case CBO_Ordem1.Text
            Case "Código"
                ordem1 = "Cod"
            Case "Ano"
                ordem1 = "Ano"
            Case "Titulo"
                ordem1 = "Titulo"
            Case "Autor"
                ordem1 = "Autor"
            Case "Editora"
                ordem1 = "Editora"
            Case "Genero"
                ordem1 = "Genero"
            Case "Aquisição"
                ordem1 = "Aquisicao"
            Case "Observação"
                ordem1 = "Obs"
            Case Else
                ordem1 = "Cod"
        End Select
        Filtrar()
    End Sub

    ''' <summary>
    ''' Same mapping as CBO_Ordem1, for the second sort key. The three handlers must stay in step
    ''' with each other and with the captions added in Load.
    ''' </summary>
    Private Sub CBO_Ordem2_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBO_Ordem2.SelectedIndexChanged
        Select Case CBO_Ordem2.Text
            Case "Código"
                ordem2 = "Cod"
            Case "Ano"
                ordem2 = "Ano"
            Case "Titulo"
                ordem2 = "Titulo"
            Case "Autor"
                ordem2 = "Autor"
            Case "Editora"
                ordem2 = "Editora"
            Case "Genero"
                ordem2 = "Genero"
            Case "Aquisição"
                ordem2 = "Aquisicao"
            Case "Observação"
                ordem2 = "Obs"
            Case Else
                ordem2 = "Cod"
        End Select
        Filtrar()
    End Sub

    ''' <summary>
    ''' Same mapping again, for the third sort key.
    ''' </summary>
    Private Sub CBO_Ordem3_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CBO_Ordem3.SelectedIndexChanged
        Select Case CBO_Ordem3.Text
            Case "Código"
                ordem3 = "Cod"
            Case "Ano"
                ordem3 = "Ano"
            Case "Titulo"
                ordem3 = "Titulo"
            Case "Autor"
                ordem3 = "Autor"
            Case "Editora"
                ordem3 = "Editora"
            Case "Genero"
                ordem3 = "Genero"
            Case "Aquisição"
                ordem3 = "Aquisicao"
            Case "Observação"
                ordem3 = "Obs"
            Case Else
                ordem3 = "Cod"
        End Select
        Filtrar()
    End Sub

    ''' <summary>
    ''' ADO binds "?" markers by position, so callers must append parameters in the same order as
    ''' the markers in the SQL. The size is the value's length: "%1990%" gives 6. Math.Max keeps it
    ''' at least 1 when the value is empty.
    ''' </summary>
    Private Sub AdicionarParametroTexto(ByVal cmd As ADODB.Command, ByVal valor As String)
        cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adVarWChar, ADODB.ParameterDirectionEnum.adParamInput, Math.Max(valor.Length, 1), valor))
    End Sub

    ''' <summary>
    ''' Adds one "? AND" clause for each non-empty box, appending that clause's parameter right
    ''' after it. The WHERE ends with Cod &lt;&gt; 0 so the trailing AND always has a right side.
    ''' The ORDER BY ends with STATUS ASC so a trailing comma does too. Every row is then copied
    ''' into a new DataTable that replaces the grid's data source.
    ''' </summary>
    Private Sub Filtrar()
        Dim dt As New DataTable
        Dim cmd As New ADODB.Command
        rs = New ADODB.Recordset
        cx.Conectar()
        sql = "SELECT * FROM Livros WHERE "
        With Me
            If .TXT_Cod.Text <> "" Then
                sql = sql & " Cod = ? AND "
                ' Cod is matched exactly as a double. CDbl needs numeric text, which
                ' TXT_Cod_TextChanged enforces by trimming the box before this runs.
                cmd.Parameters.Append(cmd.CreateParameter(, ADODB.DataTypeEnum.adDouble, ADODB.ParameterDirectionEnum.adParamInput, , CDbl(.TXT_Cod.Text)))
            End If
            If .TXT_ano.Text <> "" Then
                ' Each text filter is a contains match. Typing 199 sends "%199%", which matches
                ' 1995 and any other value with 199 anywhere in it.
                sql = sql & " ano LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_ano.Text & "%")
            End If
            If .TXT_titulo.Text <> "" Then
                sql = sql & " Titulo LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_titulo.Text & "%")
            End If
            If .TXT_Autor.Text <> "" Then
                sql = sql & " autor LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_Autor.Text & "%")
            End If
            If .TXT_Editora.Text <> "" Then
                sql = sql & " editora LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_Editora.Text & "%")
            End If
            If .TXT_Aquisicao.Text <> "" Then
                sql = sql & " aquisicao LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_Aquisicao.Text & "%")
            End If
            If .TXT_obs.Text <> "" Then
                sql = sql & " obs LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_obs.Text & "%")
            End If
            If .TXT_Genero.Text <> "" Then
                sql = sql & " genero LIKE ? AND "
                AdicionarParametroTexto(cmd, "%" & .TXT_Genero.Text & "%")
            End If
            ' Checked is Boolean, so exactly one of the two status clauses is always added:
            ' checked lists rows with status 0, unchecked lists rows with status 1.
            If .CHK_Baixado.Checked = True Then
                sql = sql & " status =" & 0 & " AND "
            End If
            If .CHK_Baixado.Checked = False Then
                sql = sql & " status =" & 1 & " AND "
            End If
            ' Cod <> 0 closes the WHERE after the last AND, so the query stays valid when every
            ' box is empty. It also leaves out rows whose code is 0.
            sql = sql & " Cod <> 0 ORDER BY "
            ' Column names are pasted into the SQL, not bound as parameters. They only ever come
            ' from the fixed mapping in the CBO_Ordem handlers.
            ' The boxes stand beside "Ordenar 1", "2" and "3" in this order.
            If .CBO_Ordem3.Text <> "" Then
                sql = sql & ordem3 & " ASC, "
            End If
            If .CBO_Ordem1.Text <> "" Then
                sql = sql & ordem1 & " ASC, "
            End If
            If .CBO_Ordem2.Text <> "" Then
                sql = sql & ordem2 & " ASC, "
            End If
            ' For example, with Autor in box 1 and Ano in box 3 the clause reads ORDER BY Ano ASC,
            ' Autor ASC, STATUS ASC.
            sql = sql & " STATUS ASC"
            cmd.ActiveConnection = cx.Conn
            cmd.CommandText = sql
            ' Opening the recordset from the Command sends the SQL together with its appended
            ' parameters.
            rs.Open(cmd, , ADODB.CursorTypeEnum.adOpenKeyset, ADODB.LockTypeEnum.adLockOptimistic)
            ' This column order fixes the grid indexes 0 to 7 that Documento_PrintPage reads by
            ' number: 0 code, 1 title, 2 author, 3 publisher, 4 year, 5 acquisition, 6 genre, 7
            ' notes. Reordering here changes what lands in each printed column.
            dt.Columns.Add("Código")
            dt.Columns.Add("Titulo")
            dt.Columns.Add("Autor")
            dt.Columns.Add("Editora")
            dt.Columns.Add("Ano")
            dt.Columns.Add("Forma de aquisição")
            dt.Columns.Add("Genero")
            dt.Columns.Add("Observação")

            While Not rs.EOF
                With dt.Rows
                    ' Rows.Add takes its values in the DataTable's column order, not the
                    ' recordset's.
                    .Add(rs.Fields("Cod").Value,
                         rs.Fields("titulo").Value,
                         rs.Fields("autor").Value,
                         rs.Fields("editora").Value,
                         rs.Fields("ano").Value,
                         rs.Fields("aquisicao").Value,
                         rs.Fields("Genero").Value,
                         rs.Fields("obs").Value)
                End With
                rs.MoveNext()
            End While
            With .DataGridView1
                .DataSource = dt
                .GridColor = Color.Black
                .CellBorderStyle = DataGridViewCellBorderStyle.Single
                .AlternatingRowsDefaultCellStyle.BackColor = SystemColors.ControlLight
                .ColumnHeadersBorderStyle = DataGridViewHeaderBorderStyle.Single
                .ColumnHeadersDefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 9, FontStyle.Bold, GraphicsUnit.Point)
                .DefaultCellStyle.Font = New System.Drawing.Font("Tahoma", 8, FontStyle.Regular, GraphicsUnit.Point)
                ' Only the last column, the notes, is right-aligned.
                .Columns(.Columns.Count - 1).DefaultCellStyle.Alignment = DataGridViewContentAlignment.MiddleRight
                .AutoResizeColumns(DataGridViewAutoSizeColumnsMode.AllCells)
            End With
        End With
        rs = Nothing
        cx.desconectar()
    End Sub

    Private Sub TXT_Cod_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Cod.TextChanged
        ' Dropping the last character sets Text again, which raises this handler again before the
        ' current call goes on. Trimming therefore repeats until the text is numeric or empty:
        ' pasting "a12" goes to "a1", then "a", then "". Filtrar runs once per nested call.
        If Not IsNumeric(TXT_Cod.Text) And Not TXT_Cod.Text = "" Then
            TXT_Cod.Text = TXT_Cod.Text.Substring(0, TXT_Cod.Text.Length - 1)
        End If
        Filtrar()
    End Sub

    Private Sub TXT_ano_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_ano.TextChanged
        ' Same trimming as the code box, but the year then goes into a LIKE, so "19" matches every
        ' year containing 19.
        If Not IsNumeric(TXT_ano.Text) And Not TXT_ano.Text = "" Then
            TXT_ano.Text = TXT_ano.Text.Substring(0, TXT_ano.Text.Length - 1)
        End If
        Filtrar()
    End Sub

    Private Sub TXT_titulo_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_titulo.TextChanged
        ' Each keystroke reruns the whole query and rebinds the grid.
        Filtrar()
    End Sub

    Private Sub TXT_Autor_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Autor.TextChanged
        Filtrar()
    End Sub

    Private Sub TXT_Editora_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Editora.TextChanged
        Filtrar()
    End Sub

    Private Sub TXT_Genero_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Genero.TextChanged
        Filtrar()
    End Sub

    Private Sub TXT_Aquisicao_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_Aquisicao.TextChanged
        Filtrar()
    End Sub

    Private Sub TXT_obs_TextChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles TXT_obs.TextChanged
        Filtrar()
    End Sub

    Private Sub CHK_Baixado_CheckedChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CHK_Baixado.CheckedChanged
        Filtrar()
    End Sub

    Private Sub CMD_Limpar_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Limpar.Click
        With Me
            ' Each text box that actually changes fires its TextChanged handler, which reruns
            ' Filtrar and binds the grid again. The grid stays empty only if no box or check box
            ' had anything to clear. The sort boxes keep their choices.
            .DataGridView1.DataSource = Nothing
            .TXT_Cod.Text = ""
            .TXT_ano.Text = ""
            .TXT_titulo.Text = ""
            .TXT_Autor.Text = ""
            .TXT_Editora.Text = ""
            .TXT_Aquisicao.Text = ""
            .TXT_obs.Text = ""
            .TXT_Genero.Text = ""
            .CHK_Baixado.Checked = False
        End With
    End Sub

    Private Sub FRM_Relatorios_Resize(ByVal sender As Object, ByVal e As System.EventArgs) Handles Me.Resize

    End Sub

    Private Sub CMD_sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_sair.Click
        Me.Close()
    End Sub

    Private Sub Documento_PrintPage(ByVal sender As Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        ' Draws one page per call, starting at grid row linhaInicial. Rows are measured in
        ' normal-font lines from the top margin. Header captions, cell text and separator lines
        ' use the same fixed offsets from the left margin (70, 220, 360, 480, 540, 730, 900), so a
        ' column width change must be made in all three places.
        Dim linhaAtual As Long
        Dim contador As Integer
        Dim qtd As Long
        Dim y As Long
        Dim fonteTitulo, fontePeuPagina, fonteCabecalho, fonteNormal As Font
        Dim esquerda, altura, largura, fundo As Single
        esquerda = e.MarginBounds.Left
        altura = e.MarginBounds.Top
        largura = e.MarginBounds.Right
        fundo = e.MarginBounds.Bottom
        'Texto da Pagina
        fonteTitulo = New Font("Verdana", 48, FontStyle.Bold)
        fontePeuPagina = New Font("Verdana", 8)
        fonteNormal = New Font("Verdana", 10)
        fonteCabecalho = New Font("Verdana", 12)
        'Defini a caneta que desenha
        Dim c As System.Drawing.Pen
        Dim c2 As System.Drawing.Pen
        c = New System.Drawing.Pen(Brushes.Black)
        c2 = New System.Drawing.Pen(Brushes.DarkGray)
        'Defini a coordedana que fica a informação
        linhaAtual = 1
        y = 1
        contador = 0
        e.Graphics.DrawLine(c, esquerda, altura, largura, altura)
        ' The header lines at y 100 and 120 are absolute page positions, not offsets from the top
        ' margin.
        e.Graphics.DrawLine(c, esquerda, 100, largura, 100)
        e.Graphics.DrawString("Livros", fonteTitulo, Brushes.Blue, esquerda + 430, altura + 1, New StringFormat)
        e.Graphics.DrawString("Código", fonteCabecalho, Brushes.Red, esquerda, 100, New StringFormat)
        e.Graphics.DrawString("Titulo", fonteCabecalho, Brushes.Red, esquerda + 70, 100, New StringFormat)
        e.Graphics.DrawString("Autor", fonteCabecalho, Brushes.Red, esquerda + 220, 100, New StringFormat)
        e.Graphics.DrawString("Editora", fonteCabecalho, Brushes.Red, esquerda + 360, 100, New StringFormat)
        e.Graphics.DrawString("Ano", fonteCabecalho, Brushes.Red, esquerda + 480, 100, New StringFormat)
        e.Graphics.DrawString("Forma de Aquisição", fonteCabecalho, Brushes.Red, esquerda + 540, 100, New StringFormat)
        e.Graphics.DrawString("Genero", fonteCabecalho, Brushes.Red, esquerda + 730, 100, New StringFormat)
        e.Graphics.DrawString("Observação", fonteCabecalho, Brushes.Red, esquerda + 900, 100, New StringFormat)
        e.Graphics.DrawLine(c, esquerda, 120, largura, 120)
        e.Graphics.DrawLine(c, esquerda, altura, esquerda, fundo)
        e.Graphics.DrawLine(c, largura, altura, largura, fundo)

        ' This is the number of normal-font lines that fit in the margin height. For example, a
        ' height of 810 units and a line height of 16 gives 50.6, which Int cuts to 50.
        qtd = Int(e.MarginBounds.Height / fonteNormal.GetHeight(e.Graphics))
        ' Rows start six normal-font lines below the top margin, under the header.
        linhaAtual = 6

        For contador = linhaInicial To Me.DataGridView1.RowCount - 1
            ' The wrapped texts of columns 1 to 7 are joined only to count the row's height from
            ' its vbCrLf breaks. The widths passed here must match those used when drawing below.
            ' The count is one more than the total number of breaks across the seven columns: a
            ' title with one break plus an author with one break gives 3 lines.
            Dim teste As String = QuebraLinha(DataGridView1.Item(1, contador).Value.ToString, 15)
            teste &= QuebraLinha(DataGridView1.Item(2, contador).Value.ToString, 14)
            teste &= QuebraLinha(DataGridView1.Item(3, contador).Value.ToString, 10)
            teste &= QuebraLinha(DataGridView1.Item(4, contador).Value.ToString, 20)
            teste &= QuebraLinha(DataGridView1.Item(5, contador).Value.ToString, 20)
            teste &= QuebraLinha(DataGridView1.Item(6, contador).Value.ToString, 20)
            teste &= QuebraLinha(DataGridView1.Item(7, contador).Value.ToString, 20)
            ' A row that would run past the bottom margin, over the footer, starts the next page,
            ' unless it is the first row of this page.
            If contador > linhaInicial And linhaAtual + UBound(Split(teste, vbCrLf)) + 1 > qtd Then
                paginaAtual += 1
                e.HasMorePages = True
                linhaInicial = contador
                Exit For
            End If

            ' Converts the line count into a page position: top margin plus lines times the normal
            ' font height.
            y = CLng(altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
            With e.Graphics
                .DrawString(DataGridView1.Item(0, contador).Value.ToString, fonteNormal, Brushes.Black, esquerda, y, New StringFormat)
                .DrawString(QuebraLinha(DataGridView1.Item(1, contador).Value.ToString, 15), fonteNormal, Brushes.Black, esquerda + 70, y, New StringFormat)
                .DrawString(QuebraLinha(DataGridView1.Item(2, contador).Value.ToString, 14), fonteNormal, Brushes.Black, esquerda + 220, y, New StringFormat)
                .DrawString(QuebraLinha(DataGridView1.Item(3, contador).Value.ToString, 10), fonteNormal, Brushes.Black, esquerda + 360, y, New StringFormat)  'Editora
                .DrawString(QuebraLinha(DataGridView1.Item(4, contador).Value.ToString, 20), fonteNormal, Brushes.Black, esquerda + 480, y, New StringFormat)  'Ano
                .DrawString(QuebraLinha(DataGridView1.Item(5, contador).Value.ToString, 20), fonteNormal, Brushes.Black, esquerda + 540, y, New StringFormat)  'forma de aquisição
                .DrawString(QuebraLinha(DataGridView1.Item(6, contador).Value.ToString, 20), fonteNormal, Brushes.Black, esquerda + 730, y, New StringFormat)
                .DrawString(QuebraLinha(DataGridView1.Item(7, contador).Value.ToString, 20), fonteNormal, Brushes.Black, esquerda + 900, y, New StringFormat)

                ' Light rule above the row; the one below it is drawn after linhaAtual advances.
                e.Graphics.DrawLine(c2, esquerda, y, largura, y)

                ' Advances by the same line count that the fit test above used.
                linhaAtual = linhaAtual + (UBound(Split(teste, vbCrLf)) + 1)

                ' The row's bottom rule, then the column separators from the header rule at 120
                ' down to this row's bottom. They are redrawn for every row, each time reaching
                ' further down the page.
                e.Graphics.DrawLine(c2, esquerda, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)), largura, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 70, 120, esquerda + 70, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 220, 120, esquerda + 220, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 360, 120, esquerda + 360, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 480, 120, esquerda + 480, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 540, 120, esquerda + 540, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 730, 120, esquerda + 730, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))
                e.Graphics.DrawLine(c2, esquerda + 900, 120, esquerda + 900, altura + (linhaAtual * fonteNormal.GetHeight(e.Graphics)))

                ' The footer sits on the bottom margin, below the qtd lines counted for rows. It
                ' is drawn for each row at the same position, so it appears once any row is
                ' printed.
                .DrawLine(c, esquerda, fundo, largura, fundo)
                .DrawString(DateTime.Now, fontePeuPagina, Brushes.Black, esquerda, fundo, New StringFormat)
                .DrawString("Página " & paginaAtual, fontePeuPagina, Brushes.Black, largura - 50, fundo, New StringFormat)
                .DrawString("Sistema Controle de Livros - Criado por Cymerel Dratevik", fontePeuPagina, Brushes.Black, esquerda + 400, fundo, New StringFormat)

                ' A page filled exactly to qtd lines advances the page number here, before the
                ' test below decides whether another page follows.
                If linhaAtual >= qtd Then
                    paginaAtual += 1
                End If

                ' More pages are requested here if the page is full and rows remain. Otherwise the
                ' loop goes on to the next row, or the job ends on this page after the last row.
                If linhaAtual >= qtd And contador < Me.DataGridView1.RowCount - 1 Then
                    e.HasMorePages = True
                    linhaInicial = contador + 1
                    Exit For
                Else
                    e.HasMorePages = False
                End If

            End With
        Next

        ' Once the job ends, the counters go back to row 0 and page 1. The preview renders the
        ' whole document, and the print button then prints it again from the start.
        If Not e.HasMorePages Then
            linhaInicial = 0
            paginaAtual = 1
        End If
        ' Fonts and pens are created for each page and released here.
        fonteTitulo.Dispose()
        fontePeuPagina.Dispose()
        fonteCabecalho.Dispose()
        fonteNormal.Dispose()
        c.Dispose()
        c2.Dispose()
    End Sub

    Private Sub Documento_QueryPageSettings(ByVal sender As Object, ByVal e As Printing.QueryPageSettingsEventArgs) Handles Documento.QueryPageSettings
        ' Mono gives a landscape page the bounds of a portrait one, which cuts off its right side;
        ' the same page is asked for as paper turned on its side.
        If e.PageSettings.Landscape Then
            ' Width and height are swapped, so a page of 850 by 1100 becomes 1100 by 850, and
            ' Landscape is cleared so the swap is not applied twice.
            e.PageSettings.PaperSize = New Printing.PaperSize("", e.PageSettings.PaperSize.Height, e.PageSettings.PaperSize.Width)
            e.PageSettings.Landscape = False
        End If
    End Sub

    Private Sub CMD_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Imprimir.Click
        ' Any error in this handler jumps to ErrHandler and is shown with its description, without
        ' printing.
        On Error GoTo ErrHandler
        Me.PrintDialog1.Document = Documento

        Me.PrintDialog1.AllowSomePages = True

        ' Printer settings are copied only on OK. Cancel still opens the preview, using the
        ' document's previous settings.
        If Me.PrintDialog1.ShowDialog = DialogResult.OK Then
            Documento.PrinterSettings = PrintDialog1.PrinterSettings
        End If
        ' Margins of 20 on every side are in hundredths of an inch. Landscape set here is turned
        ' into a swapped paper size by QueryPageSettings for each page.
        With Me.Documento.DefaultPageSettings
            .Margins.Left = 20
            .Margins.Top = 20
            .Margins.Right = 20
            .Margins.Bottom = 20

            .Landscape = True
        End With
        ' Mono's print dialog leaves its printing controller on the document, which the preview
        ' would print through instead of showing the pages.
        Documento.PrintController = New Printing.StandardPrintController
        With Me.PrintPreviewDialog1
            .Document = Documento
            ' Showing the preview runs PrintPage for every page; the print button is handled by
            ' Visualizacao_ButtonClick.
            .ShowDialog()
        End With
        Exit Sub
ErrHandler:
        MsgBox(Err.Description, MsgBoxStyle.Exclamation, "Erro ao imprimir")
    End Sub

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' Reruns the full query every tick, even while a box is being edited, and rebinds the grid
        ' that PrintPage reads by row index.
        Filtrar()
    End Sub
End Class
