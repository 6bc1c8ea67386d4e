Imports System.Drawing.Printing
Imports System.Reflection

''' <summary>
''' Tests of the report window: the grid of books it lists, its filters and sort boxes, and its
''' printed pages, whose paging state is read through reflection.
''' </summary>
Public Class RelatoriosTests
    Inherits Apoio

    ''' <summary>
    ''' Cod 1 to 5 follow this order; Vidas Secas and O Guarani are withdrawn (Status 0) and the
    ''' other three are active.
    ''' </summary>
    Private Shared ReadOnly Cinco As Object()() = {Livro("Dom Casmurro", "Machado de Assis", "1899"), Livro("Vidas Secas", "Graciliano Ramos", "1938", 0),
        Livro("Iracema", "Jose de Alencar", "1865"), Livro("Memorias Postumas", "Machado de Assis", "1881"), Livro("O Guarani", "Jose de Alencar", "1857", 0)}

    Private Shared Function Titulos(ByVal rel As FRM_Relatorios) As String()
        ' Cell 1 of each grid row holds the title; the grid is found by name among nested
        ' controls.
        Return CType(rel.Controls.Find("DataGridView1", True).Single(), DataGridView).Rows.Cast(Of DataGridViewRow)().Select(Function(r) CStr(r.Cells(1).Value)).ToArray()
    End Function

    Private Shared Function Longos() As Object()()
        ' Twenty books whose titles and authors are long enough to wrap, filling several pages.
        Return Enumerable.Range(1, 20).Select(Function(i) Livro("Historia muito longa da literatura brasileira volume " & i, "Autor Numero " & i & " da Silva")).ToArray()
    End Function

    <Fact>
    Public Sub Lista_os_ativos_e_se_atualiza_a_cada_5_segundos()
        ' Luciola has NULL in every optional field, yet it is listed with the active books in Cod
        ' order.
        Dim rel = Abrir(Of FRM_Relatorios)(Cinco.Append({"Luciola", "Jose de Alencar", DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, DBNull.Value, 1}).ToArray())
        Assert.Equal({"Dom Casmurro", "Iracema", "Memorias Postumas", "Luciola"}, Titulos(rel))
        Executar("INSERT INTO Livros (Titulo, Status) VALUES (?, 1)", "Senhora")
        ' The grid reloads itself about every 5 s, so after 5.3 s it shows the book added through
        ' another connection.
        Esperar(5300)
        Assert.Equal({"Dom Casmurro", "Iracema", "Memorias Postumas", "Luciola", "Senhora"}, Titulos(rel))
    End Sub

    <Fact>
    Public Sub Filtros_combinam_campos_e_situacao_e_limpar_os_desfaz()
        Dim rel = Abrir(Of FRM_Relatorios)(Cinco)
        ' Filters match part of a field without regard to case and combine: "188" keeps 1881 and
        ' drops 1899.
        rel.TXT_Autor.Text = "assis"
        Assert.Equal({"Dom Casmurro", "Memorias Postumas"}, Titulos(rel))
        rel.TXT_ano.Text = "188"
        Assert.Equal({"Memorias Postumas"}, Titulos(rel))
        rel.CMD_Limpar.PerformClick()
        rel.TXT_Cod.Text = "3"
        Assert.Equal({"Iracema"}, Titulos(rel))
        ' Code 3 is Iracema, which is active, so showing only withdrawn books leaves nothing;
        ' clearing the code then lists the two withdrawn ones.
        rel.CHK_Baixado.Checked = True
        Assert.Empty(Titulos(rel))
        rel.TXT_Cod.Text = ""
        Assert.Equal({"Vidas Secas", "O Guarani"}, Titulos(rel))
        ' Limpar also unchecks the withdrawn filter, since the three active books come back.
        rel.CMD_Limpar.PerformClick()
        Assert.Equal({"Dom Casmurro", "Iracema", "Memorias Postumas"}, Titulos(rel))
    End Sub

    ''' <summary>Chooses the item in the sort box that stands beside the label "Ordenar n".</summary>
    Private Shared Sub Ordenar(ByVal rel As FRM_Relatorios, ByVal n As Integer, ByVal item As String)
        ' Takes the label's vertical middle, for example Top 40 and Height 13 give 46. The box
        ' whose Top-to-Bottom span holds 46 is the one beside the label, whatever its name.
        Dim rotulo = rel.CBO_Ordem1.Parent.Controls.OfType(Of Label)().Single(Function(l) l.Text = "Ordenar " & n)
        Dim meio As Integer = rotulo.Top + rotulo.Height \ 2
        Dim caixas = {rel.CBO_Ordem1, rel.CBO_Ordem2, rel.CBO_Ordem3}
        caixas.Single(Function(c) c.Top <= meio AndAlso meio <= c.Bottom).SelectedItem = item
    End Sub

    <Fact>
    Public Sub Ordena_por_ate_tres_colunas_na_ordem_dos_rotulos()
        Dim rel = Abrir(Of FRM_Relatorios)(Cinco)
        rel.CHK_Baixado.Checked = True
        Ordenar(rel, 1, "Autor")
        Assert.Equal({"Vidas Secas", "O Guarani"}, Titulos(rel))
        rel.CHK_Baixado.Checked = False
        Ordenar(rel, 1, "Ano")
        ' Ano sorts ascending: 1865, 1881, 1899.
        Assert.Equal({"Iracema", "Memorias Postumas", "Dom Casmurro"}, Titulos(rel))
        Ordenar(rel, 1, "Autor")
        Ordenar(rel, 2, "Titulo")
        ' Autor then Titulo: Jose de Alencar's Iracema first, then Machado's two books by title.
        Assert.Equal({"Iracema", "Dom Casmurro", "Memorias Postumas"}, Titulos(rel))
        Ordenar(rel, 2, "Genero")
        Ordenar(rel, 3, "Ano")
        ' Genero is the same for every book, so the third key, Ano, orders Machado's books: 1881
        ' before 1899.
        Assert.Equal({"Iracema", "Memorias Postumas", "Dom Casmurro"}, Titulos(rel))
    End Sub

    <Fact>
    Public Sub Imprimir_mostra_a_previa_e_dela_imprime_na_impressora()
        Dim rel = Abrir(Of FRM_Relatorios)(Longos())
        Dim previas As New List(Of Boolean)
        AddHandler rel.Documento.PrintPage, Sub(s, e)
                                                previas.Add(rel.Documento.PrintController.IsPreview)
                                                Assert.True(e.PageBounds.Width > e.PageBounds.Height)
                                            End Sub
        Dim desenhada As Boolean
        AddHandler rel.Documento.EndPrint, Sub(s, e) desenhada = desenhada OrElse rel.Documento.PrintController.IsPreview
        ' The first dialog gets OK. The preview has no Button controls, so Caixas waits until
        ' Pronta sees a finished preview run and then closes it.
        Using caixas As New Caixas(DialogResult.OK) With {.Pronta = Function() desenhada}
            rel.CMD_Imprimir.PerformClick()
            Assert.Equal({"DialogForm", "PrintPreviewDialog"}, caixas.Textos)
        End Using
        Dim n As Integer = previas.Count
        Assert.True(n >= 2 AndAlso previas.All(Function(p) p))
        Dim barra = rel.PrintPreviewDialog1.Controls.OfType(Of ToolBar)().Single()
        ' Clicking the preview toolbar's first button prints the same n pages again, none of them
        ' as preview.
        GetType(ToolBar).GetMethod("OnButtonClick", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(barra, {New ToolBarButtonClickEventArgs(barra.Buttons(0))})
        Assert.Equal(Enumerable.Repeat(False, n), previas.Skip(n))
    End Sub

    <Fact>
    Public Sub Paginas_seguem_as_linhas_e_o_contador_volta_ao_fim()
        Dim rel = Abrir(Of FRM_Relatorios)(Longos())
        Dim estado = Function(nome As String) GetType(FRM_Relatorios).GetField(nome, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(rel)
        Dim inicios As New List(Of Object)
        Dim margens As Rectangle
        AddHandler rel.Documento.PrintPage, Sub(s, e)
                                                ' Each entry holds the form's paging fields as the
                                                ' page left them, plus HasMorePages.
                                                inicios.Add(estado("linhaInicial") & "/" & estado("paginaAtual") & "/" & e.HasMorePages)
                                                margens = e.MarginBounds
                                            End Sub
        rel.Documento.DefaultPageSettings.Landscape = True
        Dim previa As PreviewPrintController = Nothing
        For vez = 1 To 2
            previa = New PreviewPrintController
            rel.Documento.PrintController = previa
            ' Printing twice shows the counters reset at the end of a run, since the second run
            ' repeats the first.
            rel.Documento.Print()
        Next
        ' No row's column rules run below the bottom margin, through the footer.
        For Each pagina In previa.GetPreviewPageInfo()
            Dim imagem As New Bitmap(pagina.Image)
            ' Converts page units to image pixels: an image twice the page height maps a margin
            ' bottom of 750 to scan row 1504.
            Dim escala As Double = imagem.Height / pagina.PhysicalSize.Height
            For y = CInt((margens.Bottom + 2) * escala) To imagem.Height - 1
                For Each x In {margens.Left + 220, margens.Left + 360}
                    Assert.NotEqual(Color.DarkGray.ToArgb(), imagem.GetPixel(CInt(x * escala), y).ToArgb())
                Next
            Next
        Next
        ' Twenty rows at four per page make five pages; after the last page, the start row and
        ' page go back to 0 and 1.
        Assert.Equal({"4/2/True", "8/3/True", "12/4/True", "16/5/True", "0/1/False", "4/2/True", "8/3/True", "12/4/True", "16/5/True", "0/1/False"}, inicios)
    End Sub

    ''' <summary>
    ''' The cases break a line at the first space after it has grown past the limit, keep that space
    ''' before the CRLF, and leave a word with no later space whole.
    ''' </summary>
    <Theory>
    <InlineData("Dom Casmurro", 15, "Dom Casmurro")>
    <InlineData("aaaa bb cc", 3, "aaaa " & vbCrLf & "bb cc")>
    <InlineData("Historia muito longa da literatura", 10, "Historia mu" & "ito " & vbCrLf & "longa da l" & "iteratura")>
    <InlineData("Anticonstitucionalissimamente", 10, "Anticonstitucionalissimamente")>
    Public Sub QuebraLinha_quebra_no_espaco_seguinte(ByVal texto As String, ByVal limite As Integer, ByVal esperado As String)
        Assert.Equal(esperado, QuebraLinha(texto, limite))
    End Sub
End Class
