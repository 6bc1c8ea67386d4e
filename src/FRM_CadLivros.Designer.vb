<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_CadLivros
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_CadLivros))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.TXT_Genero = New System.Windows.Forms.TextBox()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.TXT_obs = New System.Windows.Forms.TextBox()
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
        Me.LB_Posicao = New System.Windows.Forms.Label()
        Me.CMD_Ultimo = New System.Windows.Forms.Button()
        Me.CMD_Proximo = New System.Windows.Forms.Button()
        Me.CMD_Anterior = New System.Windows.Forms.Button()
        Me.CMD_PRimeiro = New System.Windows.Forms.Button()
        Me.LB_Mensagem = New System.Windows.Forms.Label()
        Me.CMD_Cancelar = New System.Windows.Forms.Button()
        Me.CMD_Pesquisa = New System.Windows.Forms.Button()
        Me.CMD_Aplica = New System.Windows.Forms.Button()
        Me.OPT_excluir = New System.Windows.Forms.RadioButton()
        Me.OPT_alterar = New System.Windows.Forms.RadioButton()
        Me.OPT_Novo = New System.Windows.Forms.RadioButton()
        Me.CMD_Ficha = New System.Windows.Forms.Button()
        Me.CHK_Baixado = New System.Windows.Forms.CheckBox()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.TXT_Genero)
        Me.GroupBox1.Controls.Add(Me.Label8)
        Me.GroupBox1.Controls.Add(Me.TXT_obs)
        Me.GroupBox1.Controls.Add(Me.Label7)
        Me.GroupBox1.Controls.Add(Me.TXT_Aquisicao)
        Me.GroupBox1.Controls.Add(Me.Label6)
        Me.GroupBox1.Controls.Add(Me.TXT_ano)
        Me.GroupBox1.Controls.Add(Me.Label5)
        Me.GroupBox1.Controls.Add(Me.TXT_Editora)
        Me.GroupBox1.Controls.Add(Me.Label4)
        Me.GroupBox1.Controls.Add(Me.TXT_Autor)
        Me.GroupBox1.Controls.Add(Me.Label3)
        Me.GroupBox1.Controls.Add(Me.TXT_titulo)
        Me.GroupBox1.Controls.Add(Me.Label2)
        Me.GroupBox1.Controls.Add(Me.TXT_Cod)
        Me.GroupBox1.Controls.Add(Me.Label1)
        Me.GroupBox1.Location = New System.Drawing.Point(6, 6)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4)
        Me.GroupBox1.Size = New System.Drawing.Size(430, 362)
        Me.GroupBox1.TabIndex = 0
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Dados"
        '
        'TXT_Genero
        '
        Me.TXT_Genero.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Genero.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Genero.Location = New System.Drawing.Point(75, 196)
        Me.TXT_Genero.MaxLength = 100
        Me.TXT_Genero.Name = "TXT_Genero"
        Me.TXT_Genero.Size = New System.Drawing.Size(332, 24)
        Me.TXT_Genero.TabIndex = 5
        Me.ToolTip1.SetToolTip(Me.TXT_Genero, "Genero do livro")
        '
        'Label8
        '
        Me.Label8.AutoSize = True
        Me.Label8.Location = New System.Drawing.Point(13, 202)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(58, 18)
        Me.Label8.TabIndex = 14
        Me.Label8.Text = "Genero"
        '
        'TXT_obs
        '
        Me.TXT_obs.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_obs.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_obs.Location = New System.Drawing.Point(108, 281)
        Me.TXT_obs.MaxLength = 255
        Me.TXT_obs.Multiline = True
        Me.TXT_obs.Name = "TXT_obs"
        Me.TXT_obs.Size = New System.Drawing.Size(299, 72)
        Me.TXT_obs.TabIndex = 7
        Me.ToolTip1.SetToolTip(Me.TXT_obs, "Observacoes diversas")
        '
        'Label7
        '
        Me.Label7.AutoSize = True
        Me.Label7.Location = New System.Drawing.Point(13, 281)
        Me.Label7.Name = "Label7"
        Me.Label7.Size = New System.Drawing.Size(89, 18)
        Me.Label7.TabIndex = 12
        Me.Label7.Text = "Observação"
        '
        'TXT_Aquisicao
        '
        Me.TXT_Aquisicao.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Aquisicao.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Aquisicao.Location = New System.Drawing.Point(158, 236)
        Me.TXT_Aquisicao.MaxLength = 150
        Me.TXT_Aquisicao.Name = "TXT_Aquisicao"
        Me.TXT_Aquisicao.Size = New System.Drawing.Size(249, 24)
        Me.TXT_Aquisicao.TabIndex = 6
        Me.ToolTip1.SetToolTip(Me.TXT_Aquisicao, "Forma como obteve o livro (compra, doacao)")
        '
        'Label6
        '
        Me.Label6.AutoSize = True
        Me.Label6.Location = New System.Drawing.Point(12, 242)
        Me.Label6.Name = "Label6"
        Me.Label6.Size = New System.Drawing.Size(140, 18)
        Me.Label6.TabIndex = 10
        Me.Label6.Text = "Forma de Aquisição"
        '
        'TXT_ano
        '
        Me.TXT_ano.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_ano.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_ano.Location = New System.Drawing.Point(267, 28)
        Me.TXT_ano.MaxLength = 4
        Me.TXT_ano.Name = "TXT_ano"
        Me.TXT_ano.Size = New System.Drawing.Size(47, 24)
        Me.TXT_ano.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.TXT_ano, "Ano 4 digitos (numericos)")
        '
        'Label5
        '
        Me.Label5.AutoSize = True
        Me.Label5.Location = New System.Drawing.Point(227, 34)
        Me.Label5.Name = "Label5"
        Me.Label5.Size = New System.Drawing.Size(34, 18)
        Me.Label5.TabIndex = 8
        Me.Label5.Text = "Ano"
        '
        'TXT_Editora
        '
        Me.TXT_Editora.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Editora.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Editora.Location = New System.Drawing.Point(74, 155)
        Me.TXT_Editora.MaxLength = 100
        Me.TXT_Editora.Name = "TXT_Editora"
        Me.TXT_Editora.Size = New System.Drawing.Size(333, 24)
        Me.TXT_Editora.TabIndex = 4
        Me.ToolTip1.SetToolTip(Me.TXT_Editora, "Editora")
        '
        'Label4
        '
        Me.Label4.AutoSize = True
        Me.Label4.Location = New System.Drawing.Point(13, 161)
        Me.Label4.Name = "Label4"
        Me.Label4.Size = New System.Drawing.Size(55, 18)
        Me.Label4.TabIndex = 6
        Me.Label4.Text = "Editora"
        '
        'TXT_Autor
        '
        Me.TXT_Autor.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Autor.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Autor.Location = New System.Drawing.Point(63, 114)
        Me.TXT_Autor.MaxLength = 100
        Me.TXT_Autor.Name = "TXT_Autor"
        Me.TXT_Autor.Size = New System.Drawing.Size(344, 24)
        Me.TXT_Autor.TabIndex = 3
        Me.ToolTip1.SetToolTip(Me.TXT_Autor, "Nome do autor")
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(13, 120)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(43, 18)
        Me.Label3.TabIndex = 4
        Me.Label3.Text = "Autor"
        '
        'TXT_titulo
        '
        Me.TXT_titulo.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_titulo.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_titulo.Location = New System.Drawing.Point(63, 71)
        Me.TXT_titulo.MaxLength = 100
        Me.TXT_titulo.Name = "TXT_titulo"
        Me.TXT_titulo.Size = New System.Drawing.Size(344, 24)
        Me.TXT_titulo.TabIndex = 2
        Me.ToolTip1.SetToolTip(Me.TXT_titulo, "Titulo do livro")
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(13, 77)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(44, 18)
        Me.Label2.TabIndex = 2
        Me.Label2.Text = "Título"
        '
        'TXT_Cod
        '
        Me.TXT_Cod.AutoCompleteMode = System.Windows.Forms.AutoCompleteMode.SuggestAppend
        Me.TXT_Cod.AutoCompleteSource = System.Windows.Forms.AutoCompleteSource.CustomSource
        Me.TXT_Cod.Location = New System.Drawing.Point(75, 28)
        Me.TXT_Cod.Name = "TXT_Cod"
        Me.TXT_Cod.Size = New System.Drawing.Size(113, 24)
        Me.TXT_Cod.TabIndex = 0
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Location = New System.Drawing.Point(13, 34)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(56, 18)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Código"
        '
        'LB_Posicao
        '
        Me.LB_Posicao.AutoSize = True
        Me.LB_Posicao.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Posicao.Location = New System.Drawing.Point(136, 405)
        Me.LB_Posicao.Name = "LB_Posicao"
        Me.LB_Posicao.Size = New System.Drawing.Size(58, 16)
        Me.LB_Posicao.TabIndex = 39
        Me.LB_Posicao.Text = "Posicao"
        '
        'CMD_Ultimo
        '
        Me.CMD_Ultimo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Ultimo.Image = CType(resources.GetObject("CMD_Ultimo.Image"), System.Drawing.Image)
        Me.CMD_Ultimo.Location = New System.Drawing.Point(100, 393)
        Me.CMD_Ultimo.Name = "CMD_Ultimo"
        Me.CMD_Ultimo.Size = New System.Drawing.Size(30, 30)
        Me.CMD_Ultimo.TabIndex = 18
        Me.ToolTip1.SetToolTip(Me.CMD_Ultimo, "Ultimo registro")
        Me.CMD_Ultimo.UseVisualStyleBackColor = True
        '
        'CMD_Proximo
        '
        Me.CMD_Proximo.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Proximo.Image = CType(resources.GetObject("CMD_Proximo.Image"), System.Drawing.Image)
        Me.CMD_Proximo.Location = New System.Drawing.Point(69, 393)
        Me.CMD_Proximo.Name = "CMD_Proximo"
        Me.CMD_Proximo.Size = New System.Drawing.Size(30, 30)
        Me.CMD_Proximo.TabIndex = 17
        Me.ToolTip1.SetToolTip(Me.CMD_Proximo, "Registro posterior")
        Me.CMD_Proximo.UseVisualStyleBackColor = True
        '
        'CMD_Anterior
        '
        Me.CMD_Anterior.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Anterior.Image = CType(resources.GetObject("CMD_Anterior.Image"), System.Drawing.Image)
        Me.CMD_Anterior.Location = New System.Drawing.Point(38, 393)
        Me.CMD_Anterior.Name = "CMD_Anterior"
        Me.CMD_Anterior.Size = New System.Drawing.Size(30, 30)
        Me.CMD_Anterior.TabIndex = 16
        Me.ToolTip1.SetToolTip(Me.CMD_Anterior, "Registro anterior")
        Me.CMD_Anterior.UseVisualStyleBackColor = True
        '
        'CMD_PRimeiro
        '
        Me.CMD_PRimeiro.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_PRimeiro.Image = CType(resources.GetObject("CMD_PRimeiro.Image"), System.Drawing.Image)
        Me.CMD_PRimeiro.Location = New System.Drawing.Point(7, 393)
        Me.CMD_PRimeiro.Name = "CMD_PRimeiro"
        Me.CMD_PRimeiro.Size = New System.Drawing.Size(30, 30)
        Me.CMD_PRimeiro.TabIndex = 15
        Me.ToolTip1.SetToolTip(Me.CMD_PRimeiro, "Primeiro registro")
        Me.CMD_PRimeiro.UseVisualStyleBackColor = True
        '
        'LB_Mensagem
        '
        Me.LB_Mensagem.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.LB_Mensagem.Location = New System.Drawing.Point(440, 365)
        Me.LB_Mensagem.Name = "LB_Mensagem"
        Me.LB_Mensagem.Size = New System.Drawing.Size(109, 49)
        Me.LB_Mensagem.TabIndex = 38
        Me.LB_Mensagem.Text = "Mensagem"
        Me.LB_Mensagem.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMD_Cancelar
        '
        Me.CMD_Cancelar.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CMD_Cancelar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Cancelar.Image = CType(resources.GetObject("CMD_Cancelar.Image"), System.Drawing.Image)
        Me.CMD_Cancelar.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CMD_Cancelar.Location = New System.Drawing.Point(453, 231)
        Me.CMD_Cancelar.Name = "CMD_Cancelar"
        Me.CMD_Cancelar.Size = New System.Drawing.Size(86, 59)
        Me.CMD_Cancelar.TabIndex = 10
        Me.CMD_Cancelar.Text = "&Cancelar"
        Me.CMD_Cancelar.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CMD_Cancelar, "Cancela e/ou fecha o formulario")
        Me.CMD_Cancelar.UseVisualStyleBackColor = True
        '
        'CMD_Pesquisa
        '
        Me.CMD_Pesquisa.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Pesquisa.Image = CType(resources.GetObject("CMD_Pesquisa.Image"), System.Drawing.Image)
        Me.CMD_Pesquisa.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CMD_Pesquisa.Location = New System.Drawing.Point(453, 161)
        Me.CMD_Pesquisa.Name = "CMD_Pesquisa"
        Me.CMD_Pesquisa.Size = New System.Drawing.Size(86, 59)
        Me.CMD_Pesquisa.TabIndex = 9
        Me.CMD_Pesquisa.Text = "&Pesquisar"
        Me.CMD_Pesquisa.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CMD_Pesquisa, "Inicia a pesquisa")
        Me.CMD_Pesquisa.UseVisualStyleBackColor = True
        '
        'CMD_Aplica
        '
        Me.CMD_Aplica.AccessibleDescription = ""
        Me.CMD_Aplica.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Aplica.Image = CType(resources.GetObject("CMD_Aplica.Image"), System.Drawing.Image)
        Me.CMD_Aplica.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CMD_Aplica.Location = New System.Drawing.Point(453, 93)
        Me.CMD_Aplica.Name = "CMD_Aplica"
        Me.CMD_Aplica.Size = New System.Drawing.Size(86, 59)
        Me.CMD_Aplica.TabIndex = 8
        Me.CMD_Aplica.Tag = ""
        Me.CMD_Aplica.Text = "&Aplicar"
        Me.CMD_Aplica.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CMD_Aplica, "Executar!")
        Me.CMD_Aplica.UseVisualStyleBackColor = True
        '
        'OPT_excluir
        '
        Me.OPT_excluir.AutoSize = True
        Me.OPT_excluir.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_excluir.Location = New System.Drawing.Point(453, 64)
        Me.OPT_excluir.Name = "OPT_excluir"
        Me.OPT_excluir.Size = New System.Drawing.Size(67, 22)
        Me.OPT_excluir.TabIndex = 14
        Me.OPT_excluir.TabStop = True
        Me.OPT_excluir.Text = "&Baixar"
        Me.ToolTip1.SetToolTip(Me.OPT_excluir, "Baixar registro")
        Me.OPT_excluir.UseVisualStyleBackColor = True
        '
        'OPT_alterar
        '
        Me.OPT_alterar.AutoSize = True
        Me.OPT_alterar.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_alterar.Location = New System.Drawing.Point(453, 36)
        Me.OPT_alterar.Name = "OPT_alterar"
        Me.OPT_alterar.Size = New System.Drawing.Size(68, 22)
        Me.OPT_alterar.TabIndex = 13
        Me.OPT_alterar.TabStop = True
        Me.OPT_alterar.Text = "A&lterar"
        Me.ToolTip1.SetToolTip(Me.OPT_alterar, "Alterar registro")
        Me.OPT_alterar.UseVisualStyleBackColor = True
        '
        'OPT_Novo
        '
        Me.OPT_Novo.AutoSize = True
        Me.OPT_Novo.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.OPT_Novo.Location = New System.Drawing.Point(453, 9)
        Me.OPT_Novo.Name = "OPT_Novo"
        Me.OPT_Novo.Size = New System.Drawing.Size(62, 22)
        Me.OPT_Novo.TabIndex = 12
        Me.OPT_Novo.TabStop = True
        Me.OPT_Novo.Text = "&Novo"
        Me.ToolTip1.SetToolTip(Me.OPT_Novo, "Novo Registro")
        Me.OPT_Novo.UseVisualStyleBackColor = True
        '
        'CMD_Ficha
        '
        Me.CMD_Ficha.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Ficha.Image = CType(resources.GetObject("CMD_Ficha.Image"), System.Drawing.Image)
        Me.CMD_Ficha.ImageAlign = System.Drawing.ContentAlignment.TopCenter
        Me.CMD_Ficha.Location = New System.Drawing.Point(453, 300)
        Me.CMD_Ficha.Name = "CMD_Ficha"
        Me.CMD_Ficha.Size = New System.Drawing.Size(86, 59)
        Me.CMD_Ficha.TabIndex = 11
        Me.CMD_Ficha.Text = "&Ficha"
        Me.CMD_Ficha.TextAlign = System.Drawing.ContentAlignment.BottomCenter
        Me.ToolTip1.SetToolTip(Me.CMD_Ficha, "Ficha com os dados do livro")
        Me.CMD_Ficha.UseVisualStyleBackColor = True
        '
        'CHK_Baixado
        '
        Me.CHK_Baixado.AutoSize = True
        Me.CHK_Baixado.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CHK_Baixado.Location = New System.Drawing.Point(7, 370)
        Me.CHK_Baixado.Name = "CHK_Baixado"
        Me.CHK_Baixado.Size = New System.Drawing.Size(104, 20)
        Me.CHK_Baixado.TabIndex = 40
        Me.CHK_Baixado.Text = "&Exibir Baixas"
        Me.ToolTip1.SetToolTip(Me.CHK_Baixado, "Exibir livros baixados")
        Me.CHK_Baixado.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'FRM_CadLivros
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 18.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CMD_Cancelar
        Me.ClientSize = New System.Drawing.Size(551, 430)
        Me.Controls.Add(Me.CHK_Baixado)
        Me.Controls.Add(Me.CMD_Ficha)
        Me.Controls.Add(Me.LB_Posicao)
        Me.Controls.Add(Me.CMD_Ultimo)
        Me.Controls.Add(Me.CMD_Proximo)
        Me.Controls.Add(Me.CMD_Anterior)
        Me.Controls.Add(Me.CMD_PRimeiro)
        Me.Controls.Add(Me.LB_Mensagem)
        Me.Controls.Add(Me.CMD_Cancelar)
        Me.Controls.Add(Me.CMD_Pesquisa)
        Me.Controls.Add(Me.CMD_Aplica)
        Me.Controls.Add(Me.OPT_excluir)
        Me.Controls.Add(Me.OPT_alterar)
        Me.Controls.Add(Me.OPT_Novo)
        Me.Controls.Add(Me.GroupBox1)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 11.25!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4)
        Me.MaximizeBox = False
        Me.Name = "FRM_CadLivros"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cadastro de Livros"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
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
    Friend WithEvents LB_Posicao As System.Windows.Forms.Label
    Friend WithEvents CMD_Ultimo As System.Windows.Forms.Button
    Friend WithEvents CMD_Proximo As System.Windows.Forms.Button
    Friend WithEvents CMD_Anterior As System.Windows.Forms.Button
    Friend WithEvents CMD_PRimeiro As System.Windows.Forms.Button
    Friend WithEvents LB_Mensagem As System.Windows.Forms.Label
    Friend WithEvents CMD_Cancelar As System.Windows.Forms.Button
    Friend WithEvents CMD_Pesquisa As System.Windows.Forms.Button
    Friend WithEvents CMD_Aplica As System.Windows.Forms.Button
    Friend WithEvents OPT_excluir As System.Windows.Forms.RadioButton
    Friend WithEvents OPT_alterar As System.Windows.Forms.RadioButton
    Friend WithEvents OPT_Novo As System.Windows.Forms.RadioButton
    Friend WithEvents CMD_Ficha As System.Windows.Forms.Button
    Friend WithEvents CHK_Baixado As System.Windows.Forms.CheckBox
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
