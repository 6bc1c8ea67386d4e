<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Relatorios
    Inherits System.Windows.Forms.Form

    'Descartar substituições de formulário para limpar a lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Exigido pelo Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'OBSERVAÇÃO: o procedimento a seguir é exigido pelo Windows Form Designer
    'Pode ser modificado usando o Windows Form Designer.  
    'Não o modifique usando o editor de códigos.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Relatorios))
        Me.CMD_Limpar = New System.Windows.Forms.Button()
        Me.CBO_Ordem3 = New System.Windows.Forms.ComboBox()
        Me.CHK_Baixado = New System.Windows.Forms.CheckBox()
        Me.Label11 = New System.Windows.Forms.Label()
        Me.TXT_Genero = New System.Windows.Forms.TextBox()
        Me.CBO_Ordem2 = New System.Windows.Forms.ComboBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label10 = New System.Windows.Forms.Label()
        Me.TXT_obs = New System.Windows.Forms.TextBox()
        Me.CBO_Ordem1 = New System.Windows.Forms.ComboBox()
        Me.Label9 = New System.Windows.Forms.Label()
        Me.Label7 = New System.Windows.Forms.Label()
        Me.TXT_Aquisicao = New System.Windows.Forms.TextBox()
        Me.Label6 = New System.Windows.Forms.Label()
        Me.TXT_ano = New System.Windows.Forms.TextBox()
        Me.Label5 = New System.Windows.Forms.Label()
        Me.TXT_Editora = New System.Windows.Forms.TextBox()
        Me.Label4 = New System.Windows.Forms.Label()
        Me.TXT_Autor = New System.Windows.Forms.TextBox()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.TXT_titulo = New System.Windows.Forms.TextBox()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.TXT_Cod = New System.Windows.Forms.TextBox()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.DataGridView1 = New System.Windows.Forms.DataGridView()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Panel4 = New System.Windows.Forms.Panel()
        Me.Panel5 = New System.Windows.Forms.Panel()
        Me.Panel6 = New System.Windows.Forms.Panel()
        Me.Panel7 = New System.Windows.Forms.Panel()
        Me.Panel8 = New System.Windows.Forms.Panel()
        Me.Panel9 = New System.Windows.Forms.Panel()
        Me.Panel10 = New System.Windows.Forms.Panel()
        Me.Panel2 = New System.Windows.Forms.Panel()
        Me.Panel1 = New System.Windows.Forms.Panel()
        Me.Panel3 = New System.Windows.Forms.Panel()
        Me.CMD_Imprimir = New System.Windows.Forms.Button()
        Me.CMD_sair = New System.Windows.Forms.Button()
        Me.Documento = New System.Drawing.Printing.PrintDocument()
        Me.PrintPreviewDialog1 = New System.Windows.Forms.PrintPreviewDialog()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.Panel4.SuspendLayout()
        Me.Panel5.SuspendLayout()
        Me.Panel6.SuspendLayout()
        Me.Panel7.SuspendLayout()
        Me.Panel8.SuspendLayout()
        Me.Panel9.SuspendLayout()
        Me.Panel10.SuspendLayout()
        Me.Panel2.SuspendLayout()
        Me.Panel1.SuspendLayout()
        Me.Panel3.SuspendLayout()
        Me.SuspendLayout()
        '
        'CMD_Limpar
        '
        Me.CMD_Limpar.AccessibleName = ""
        Me.CMD_Limpar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Limpar.Image = CType(resources.GetObject("CMD_Limpar.Image"), System.Drawing.Image)
        Me.CMD_Limpar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMD_Limpar.Location = New System.Drawing.Point(7, 30)
        Me.CMD_Limpar.Name = "CMD_Limpar"
        Me.CMD_Limpar.Size = New System.Drawing.Size(96, 36)
        Me.CMD_Limpar.TabIndex = 13
        Me.CMD_Limpar.Tag = ""
        Me.CMD_Limpar.Text = "&Limpar"
        Me.CMD_Limpar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CMD_Limpar, "Limpar todos os filtros")
        Me.CMD_Limpar.UseVisualStyleBackColor = True
        '
        'CBO_Ordem3
        '
        Me.CBO_Ordem3.FormattingEnabled = True
        Me.CBO_Ordem3.Location = New System.Drawing.Point(84, 4)
        Me.CBO_Ordem3.Name = "CBO_Ordem3"
        Me.CBO_Ordem3.Size = New System.Drawing.Size(197, 26)
        Me.CBO_Ordem3.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.CBO_Ordem3, "Ordenar primeiro")
        '
        'CHK_Baixado
        '
        Me.CHK_Baixado.AutoSize = True
        Me.CHK_Baixado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Baixado.Location = New System.Drawing.Point(17, 7)
        Me.CHK_Baixado.Name = "CHK_Baixado"
        Me.CHK_Baixado.Size = New System.Drawing.Size(104, 20)
        Me.CHK_Baixado.TabIndex = 11
        Me.CHK_Baixado.Text = "Exibir Baixas"
        Me.ToolTip1.SetToolTip(Me.CHK_Baixado, "Exibir os livros baixados")
        Me.CHK_Baixado.UseVisualStyleBackColor = True
        '
        'Label11
        '
        Me.Label11.AutoSize = True
        Me.Label11.Location = New System.Drawing.Point(6, 73)
        Me.Label11.Name = "Label11"
        Me.Label11.Size = New System.Drawing.Size(74, 18)
        Me.Label11.TabIndex = 6
        Me.Label11.Text = "Ordenar 3"
        '
        'TXT_Genero
        '
        Me.TXT_Genero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Genero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Genero.Location = New System.Drawing.Point(65, 3)
        Me.TXT_Genero.MaxLength = 100
        Me.TXT_Genero.Name = "TXT_Genero"
        Me.TXT_Genero.Size = New System.Drawing.Size(247, 24)
        Me.TXT_Genero.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TXT_Genero, "Genero do livro")
        '
        'CBO_Ordem2
        '
        Me.CBO_Ordem2.FormattingEnabled = True
        Me.CBO_Ordem2.Location = New System.Drawing.Point(84, 68)
        Me.CBO_Ordem2.Name = "CBO_Ordem2"
        Me.CBO_Ordem2.Size = New System.Drawing.Size(197, 26)
        Me.CBO_Ordem2.TabIndex = 10
        Me.ToolTip1.SetToolTip(Me.CBO_Ordem2, "Ordenar terceiro")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(3, 9)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Genero"
        '
        'Label10
        '
        Me.Label10.AutoSize = True
        Me.Label10.Location = New System.Drawing.Point(6, 44)
        Me.Label10.Name = "Label10"
        Me.Label10.Size = New System.Drawing.Size(74, 18)
        Me.Label10.TabIndex = 4
        Me.Label10.Text = "Ordenar 2"
        '
        'TXT_obs
        '
        Me.TXT_obs.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_obs.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_obs.Location = New System.Drawing.Point(12, 28)
        Me.TXT_obs.MaxLength = 255
        Me.TXT_obs.Multiline = True
        Me.TXT_obs.Name = "TXT_obs"
        Me.TXT_obs.Size = New System.Drawing.Size(172, 80)
        Me.TXT_obs.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TXT_obs, "Observacoes do livro")
        '
        'CBO_Ordem1
        '
        Me.CBO_Ordem1.FormattingEnabled = True
        Me.CBO_Ordem1.Location = New System.Drawing.Point(84, 36)
        Me.CBO_Ordem1.Name = "CBO_Ordem1"
        Me.CBO_Ordem1.Size = New System.Drawing.Size(197, 26)
        Me.CBO_Ordem1.TabIndex = 9
        Me.ToolTip1.SetToolTip(Me.CBO_Ordem1, "Ordenar segundo")
        '
        'Label9
        '
        Me.Label9.AutoSize = True
        Me.Label9.Location = New System.Drawing.Point(6, 11)
        Me.Label9.Name = "Label9"
        Me.Label9.Size = New System.Drawing.Size(74, 18)
        Me.Label9.TabIndex = 2
        Me.Label9.Text = "Ordenar 1"
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(46, 7)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Observação"
        '
        'TXT_Aquisicao
        '
        Me.TXT_Aquisicao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Aquisicao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Aquisicao.Location = New System.Drawing.Point(149, 3)
        Me.TXT_Aquisicao.MaxLength = 150
        Me.TXT_Aquisicao.Name = "TXT_Aquisicao"
        Me.TXT_Aquisicao.Size = New System.Drawing.Size(234, 24)
        Me.TXT_Aquisicao.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TXT_Aquisicao, "Forma de aquisicao do livro")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(3, 9)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Forma de Aquisição"
        '
        'TXT_ano
        '
        Me.TXT_ano.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_ano.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_ano.Location = New System.Drawing.Point(43, 3)
        Me.TXT_ano.MaxLength = 4
        Me.TXT_ano.Name = "TXT_ano"
        Me.TXT_ano.Size = New System.Drawing.Size(47, 24)
        Me.TXT_ano.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TXT_ano, "Ano do livro")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(3, 9)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Ano"
        '
        'TXT_Editora
        '
        Me.TXT_Editora.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Editora.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Editora.Location = New System.Drawing.Point(60, 3)
        Me.TXT_Editora.MaxLength = 100
        Me.TXT_Editora.Name = "TXT_Editora"
        Me.TXT_Editora.Size = New System.Drawing.Size(286, 24)
        Me.TXT_Editora.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TXT_Editora, "Editora do livro")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(3, 9)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Editora"
        '
        'TXT_Autor
        '
        Me.TXT_Autor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Autor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Autor.Location = New System.Drawing.Point(50, 3)
        Me.TXT_Autor.MaxLength = 100
        Me.TXT_Autor.Name = "TXT_Autor"
        Me.TXT_Autor.Size = New System.Drawing.Size(303, 24)
        Me.TXT_Autor.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TXT_Autor, "Autor do livro")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(3, 9)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Autor"
        '
        'TXT_titulo
        '
        Me.TXT_titulo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_titulo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_titulo.Location = New System.Drawing.Point(53, 3)
        Me.TXT_titulo.MaxLength = 100
        Me.TXT_titulo.Name = "TXT_titulo"
        Me.TXT_titulo.Size = New System.Drawing.Size(344, 24)
        Me.TXT_titulo.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TXT_titulo, "Titulo do livro")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(3, 9)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Título"
        '
        'TXT_Cod
        '
        Me.TXT_Cod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Cod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Cod.Location = New System.Drawing.Point(71, 3)
        Me.TXT_Cod.Name = "TXT_Cod"
        Me.TXT_Cod.Size = New System.Drawing.Size(113, 24)
        Me.TXT_Cod.TabIndex = 0
        Me.ToolTip1.SetToolTip(Me.TXT_Cod, "Codigo do registro")
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(9, 9)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'DataGridView1
        '
        Me.DataGridView1.AllowUserToAddRows = False
        Me.DataGridView1.AllowUserToDeleteRows = False
        Me.DataGridView1.AllowUserToResizeColumns = False
        Me.DataGridView1.AllowUserToResizeRows = False
        Me.DataGridView1.ColumnHeadersHeightSizeMode = System.Windows.Forms.DataGridViewColumnHeadersHeightSizeMode.AutoSize
        Me.DataGridView1.Location = New System.Drawing.Point(6, 256)
        Me.DataGridView1.Name = "DataGridView1"
        Me.DataGridView1.ReadOnly = True
        Me.DataGridView1.RowHeadersVisible = False
        Me.DataGridView1.Size = New System.Drawing.Size(730, 227)
        Me.DataGridView1.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.DataGridView1, "Registros encontrados")
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel4)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel5)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel6)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel7)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel8)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel9)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel10)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel2)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Panel3)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(6, 6)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(732, 244)
        Me.FlowLayoutPanel1.TabIndex = 43
        '
        'Panel4
        '
        Me.Panel4.Controls.Add(Me.TXT_Cod)
        Me.Panel4.Controls.Add(Me.Label1)
        Me.Panel4.Location = New System.Drawing.Point(3, 3)
        Me.Panel4.Name = "Panel4"
        Me.Panel4.Size = New System.Drawing.Size(199, 35)
        Me.Panel4.TabIndex = 57
        '
        'Panel5
        '
        Me.Panel5.Controls.Add(Me.Label5)
        Me.Panel5.Controls.Add(Me.TXT_ano)
        Me.Panel5.Location = New System.Drawing.Point(208, 3)
        Me.Panel5.Name = "Panel5"
        Me.Panel5.Size = New System.Drawing.Size(100, 35)
        Me.Panel5.TabIndex = 58
        '
        'Panel6
        '
        Me.Panel6.Controls.Add(Me.Label2)
        Me.Panel6.Controls.Add(Me.TXT_titulo)
        Me.Panel6.Location = New System.Drawing.Point(314, 3)
        Me.Panel6.Name = "Panel6"
        Me.Panel6.Size = New System.Drawing.Size(408, 35)
        Me.Panel6.TabIndex = 59
        '
        'Panel7
        '
        Me.Panel7.Controls.Add(Me.Label3)
        Me.Panel7.Controls.Add(Me.TXT_Autor)
        Me.Panel7.Location = New System.Drawing.Point(3, 44)
        Me.Panel7.Name = "Panel7"
        Me.Panel7.Size = New System.Drawing.Size(358, 35)
        Me.Panel7.TabIndex = 60
        '
        'Panel8
        '
        Me.Panel8.Controls.Add(Me.Label4)
        Me.Panel8.Controls.Add(Me.TXT_Editora)
        Me.Panel8.Location = New System.Drawing.Point(367, 44)
        Me.Panel8.Name = "Panel8"
        Me.Panel8.Size = New System.Drawing.Size(355, 35)
        Me.Panel8.TabIndex = 61
        '
        'Panel9
        '
        Me.Panel9.Controls.Add(Me.Label8)
        Me.Panel9.Controls.Add(Me.TXT_Genero)
        Me.Panel9.Location = New System.Drawing.Point(3, 85)
        Me.Panel9.Name = "Panel9"
        Me.Panel9.Size = New System.Drawing.Size(323, 35)
        Me.Panel9.TabIndex = 62
        '
        'Panel10
        '
        Me.Panel10.Controls.Add(Me.Label6)
        Me.Panel10.Controls.Add(Me.TXT_Aquisicao)
        Me.Panel10.Location = New System.Drawing.Point(332, 85)
        Me.Panel10.Name = "Panel10"
        Me.Panel10.Size = New System.Drawing.Size(390, 35)
        Me.Panel10.TabIndex = 63
        '
        'Panel2
        '
        Me.Panel2.Controls.Add(Me.Label7)
        Me.Panel2.Controls.Add(Me.TXT_obs)
        Me.Panel2.Location = New System.Drawing.Point(3, 126)
        Me.Panel2.Name = "Panel2"
        Me.Panel2.Size = New System.Drawing.Size(199, 111)
        Me.Panel2.TabIndex = 55
        '
        'Panel1
        '
        Me.Panel1.Controls.Add(Me.Label9)
        Me.Panel1.Controls.Add(Me.CBO_Ordem3)
        Me.Panel1.Controls.Add(Me.Label10)
        Me.Panel1.Controls.Add(Me.CBO_Ordem1)
        Me.Panel1.Controls.Add(Me.Label11)
        Me.Panel1.Controls.Add(Me.CBO_Ordem2)
        Me.Panel1.Location = New System.Drawing.Point(208, 126)
        Me.Panel1.Name = "Panel1"
        Me.Panel1.Size = New System.Drawing.Size(292, 97)
        Me.Panel1.TabIndex = 54
        '
        'Panel3
        '
        Me.Panel3.Controls.Add(Me.CMD_Imprimir)
        Me.Panel3.Controls.Add(Me.CMD_sair)
        Me.Panel3.Controls.Add(Me.CHK_Baixado)
        Me.Panel3.Controls.Add(Me.CMD_Limpar)
        Me.Panel3.Location = New System.Drawing.Point(506, 126)
        Me.Panel3.Name = "Panel3"
        Me.Panel3.Size = New System.Drawing.Size(216, 111)
        Me.Panel3.TabIndex = 56
        '
        'CMD_Imprimir
        '
        Me.CMD_Imprimir.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CMD_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Imprimir.Image = CType(resources.GetObject("CMD_Imprimir.Image"), System.Drawing.Image)
        Me.CMD_Imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMD_Imprimir.Location = New System.Drawing.Point(55, 72)
        Me.CMD_Imprimir.Name = "CMD_Imprimir"
        Me.CMD_Imprimir.Size = New System.Drawing.Size(107, 36)
        Me.CMD_Imprimir.TabIndex = 12
        Me.CMD_Imprimir.Text = "&Imprimir"
        Me.CMD_Imprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CMD_Imprimir, "Imprimi a grade de registros")
        Me.CMD_Imprimir.UseVisualStyleBackColor = True
        '
        'CMD_sair
        '
        Me.CMD_sair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CMD_sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_sair.Image = CType(resources.GetObject("CMD_sair.Image"), System.Drawing.Image)
        Me.CMD_sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMD_sair.Location = New System.Drawing.Point(118, 30)
        Me.CMD_sair.Name = "CMD_sair"
        Me.CMD_sair.Size = New System.Drawing.Size(75, 36)
        Me.CMD_sair.TabIndex = 14
        Me.CMD_sair.Text = "&Sair"
        Me.CMD_sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CMD_sair, "Fecha o formulario")
        Me.CMD_sair.UseVisualStyleBackColor = True
        '
        'Documento
        '
        Me.Documento.DocumentName = "Relatorio"
        '
        'PrintPreviewDialog1
        '
        Me.PrintPreviewDialog1.AutoScrollMargin = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.AutoScrollMinSize = New System.Drawing.Size(0, 0)
        Me.PrintPreviewDialog1.ClientSize = New System.Drawing.Size(400, 300)
        Me.PrintPreviewDialog1.Enabled = True
        Me.PrintPreviewDialog1.Icon = CType(resources.GetObject("PrintPreviewDialog1.Icon"), System.Drawing.Icon)
        Me.PrintPreviewDialog1.Name = "PrintPreviewDialog1"
        Me.PrintPreviewDialog1.Visible = False
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'FRM_Relatorios
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CMD_sair
        Me.ClientSize = New System.Drawing.Size(748, 487)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.DataGridView1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FRM_Relatorios"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Relatórios"
        CType(Me.DataGridView1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.Panel4.ResumeLayout(False)
        Me.Panel4.PerformLayout()
        Me.Panel5.ResumeLayout(False)
        Me.Panel5.PerformLayout()
        Me.Panel6.ResumeLayout(False)
        Me.Panel6.PerformLayout()
        Me.Panel7.ResumeLayout(False)
        Me.Panel7.PerformLayout()
        Me.Panel8.ResumeLayout(False)
        Me.Panel8.PerformLayout()
        Me.Panel9.ResumeLayout(False)
        Me.Panel9.PerformLayout()
        Me.Panel10.ResumeLayout(False)
        Me.Panel10.PerformLayout()
        Me.Panel2.ResumeLayout(False)
        Me.Panel2.PerformLayout()
        Me.Panel1.ResumeLayout(False)
        Me.Panel1.PerformLayout()
        Me.Panel3.ResumeLayout(False)
        Me.Panel3.PerformLayout()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents TXT_Genero As System.Windows.Forms.TextBox
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents TXT_obs As System.Windows.Forms.TextBox
    Friend WithEvents Label7 As System.Windows.Forms.Label
    Friend WithEvents TXT_Aquisicao As System.Windows.Forms.TextBox
    Friend WithEvents Label6 As System.Windows.Forms.Label
    Friend WithEvents TXT_ano As System.Windows.Forms.TextBox
    Friend WithEvents Label5 As System.Windows.Forms.Label
    Friend WithEvents TXT_Editora As System.Windows.Forms.TextBox
    Friend WithEvents Label4 As System.Windows.Forms.Label
    Friend WithEvents TXT_Autor As System.Windows.Forms.TextBox
    Friend WithEvents Label3 As System.Windows.Forms.Label
    Friend WithEvents TXT_titulo As System.Windows.Forms.TextBox
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents TXT_Cod As System.Windows.Forms.TextBox
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents Label9 As System.Windows.Forms.Label
    Friend WithEvents CBO_Ordem1 As System.Windows.Forms.ComboBox
    Friend WithEvents CBO_Ordem2 As System.Windows.Forms.ComboBox
    Friend WithEvents Label10 As System.Windows.Forms.Label
    Friend WithEvents CBO_Ordem3 As System.Windows.Forms.ComboBox
    Friend WithEvents Label11 As System.Windows.Forms.Label
    Friend WithEvents CHK_Baixado As System.Windows.Forms.CheckBox
    Friend WithEvents CMD_Limpar As System.Windows.Forms.Button
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Panel2 As System.Windows.Forms.Panel
    Friend WithEvents Panel1 As System.Windows.Forms.Panel
    Friend WithEvents Panel3 As System.Windows.Forms.Panel
    Friend WithEvents Panel4 As System.Windows.Forms.Panel
    Friend WithEvents Panel5 As System.Windows.Forms.Panel
    Friend WithEvents Panel6 As System.Windows.Forms.Panel
    Friend WithEvents Panel7 As System.Windows.Forms.Panel
    Friend WithEvents Panel8 As System.Windows.Forms.Panel
    Friend WithEvents Panel9 As System.Windows.Forms.Panel
    Friend WithEvents Panel10 As System.Windows.Forms.Panel
    Friend WithEvents CMD_sair As System.Windows.Forms.Button
    Friend WithEvents CMD_Imprimir As System.Windows.Forms.Button
    Private WithEvents DataGridView1 As System.Windows.Forms.DataGridView
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintPreviewDialog1 As System.Windows.Forms.PrintPreviewDialog
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
End Class
