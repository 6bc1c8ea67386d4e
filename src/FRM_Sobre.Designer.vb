<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Sobre
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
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

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Sobre))
        Me.GroupBox1 = New System.Windows.Forms.GroupBox()
        Me.LB_MemoriaDisponivel = New System.Windows.Forms.Label()
        Me.LB_SO = New System.Windows.Forms.Label()
        Me.LB_MemoriaFisica = New System.Windows.Forms.Label()
        Me.LB_Dominio = New System.Windows.Forms.Label()
        Me.LB_Bits = New System.Windows.Forms.Label()
        Me.LB_NomePC = New System.Windows.Forms.Label()
        Me.LB_UserName = New System.Windows.Forms.Label()
        Me.LB_Sistema = New System.Windows.Forms.Label()
        Me.LinkLabel1 = New System.Windows.Forms.LinkLabel()
        Me.LB_Versao = New System.Windows.Forms.Label()
        Me.GroupBox1.SuspendLayout()
        Me.SuspendLayout()
        '
        'GroupBox1
        '
        Me.GroupBox1.Controls.Add(Me.LB_MemoriaDisponivel)
        Me.GroupBox1.Controls.Add(Me.LB_SO)
        Me.GroupBox1.Controls.Add(Me.LB_MemoriaFisica)
        Me.GroupBox1.Controls.Add(Me.LB_Dominio)
        Me.GroupBox1.Controls.Add(Me.LB_Bits)
        Me.GroupBox1.Controls.Add(Me.LB_NomePC)
        Me.GroupBox1.Controls.Add(Me.LB_UserName)
        Me.GroupBox1.Location = New System.Drawing.Point(18, 38)
        Me.GroupBox1.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Name = "GroupBox1"
        Me.GroupBox1.Padding = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.GroupBox1.Size = New System.Drawing.Size(450, 338)
        Me.GroupBox1.TabIndex = 15
        Me.GroupBox1.TabStop = False
        Me.GroupBox1.Text = "Sistema"
        '
        'LB_MemoriaDisponivel
        '
        Me.LB_MemoriaDisponivel.AutoSize = True
        Me.LB_MemoriaDisponivel.Location = New System.Drawing.Point(9, 165)
        Me.LB_MemoriaDisponivel.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_MemoriaDisponivel.Name = "LB_MemoriaDisponivel"
        Me.LB_MemoriaDisponivel.Size = New System.Drawing.Size(183, 20)
        Me.LB_MemoriaDisponivel.TabIndex = 4
        Me.LB_MemoriaDisponivel.Text = "Memoria fisica disponivel"
        '
        'LB_SO
        '
        Me.LB_SO.AutoSize = True
        Me.LB_SO.Location = New System.Drawing.Point(9, 38)
        Me.LB_SO.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_SO.Name = "LB_SO"
        Me.LB_SO.Size = New System.Drawing.Size(32, 20)
        Me.LB_SO.TabIndex = 2
        Me.LB_SO.Text = "SO"
        '
        'LB_MemoriaFisica
        '
        Me.LB_MemoriaFisica.AutoSize = True
        Me.LB_MemoriaFisica.Location = New System.Drawing.Point(9, 120)
        Me.LB_MemoriaFisica.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_MemoriaFisica.Name = "LB_MemoriaFisica"
        Me.LB_MemoriaFisica.Size = New System.Drawing.Size(145, 20)
        Me.LB_MemoriaFisica.TabIndex = 3
        Me.LB_MemoriaFisica.Text = "Memoria fisica total"
        '
        'LB_Dominio
        '
        Me.LB_Dominio.AutoSize = True
        Me.LB_Dominio.Location = New System.Drawing.Point(9, 251)
        Me.LB_Dominio.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_Dominio.Name = "LB_Dominio"
        Me.LB_Dominio.Size = New System.Drawing.Size(67, 20)
        Me.LB_Dominio.TabIndex = 8
        Me.LB_Dominio.Text = "Dominio"
        '
        'LB_Bits
        '
        Me.LB_Bits.AutoSize = True
        Me.LB_Bits.Location = New System.Drawing.Point(9, 75)
        Me.LB_Bits.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_Bits.Name = "LB_Bits"
        Me.LB_Bits.Size = New System.Drawing.Size(102, 20)
        Me.LB_Bits.TabIndex = 5
        Me.LB_Bits.Text = "Bits 32 ou 64"
        '
        'LB_NomePC
        '
        Me.LB_NomePC.AutoSize = True
        Me.LB_NomePC.Location = New System.Drawing.Point(9, 209)
        Me.LB_NomePC.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_NomePC.Name = "LB_NomePC"
        Me.LB_NomePC.Size = New System.Drawing.Size(72, 20)
        Me.LB_NomePC.TabIndex = 7
        Me.LB_NomePC.Text = "Nome pc"
        '
        'LB_UserName
        '
        Me.LB_UserName.AutoSize = True
        Me.LB_UserName.Location = New System.Drawing.Point(9, 294)
        Me.LB_UserName.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_UserName.Name = "LB_UserName"
        Me.LB_UserName.Size = New System.Drawing.Size(85, 20)
        Me.LB_UserName.TabIndex = 6
        Me.LB_UserName.Text = "Usuario pc"
        '
        'LB_Sistema
        '
        Me.LB_Sistema.AutoSize = True
        Me.LB_Sistema.Location = New System.Drawing.Point(18, 8)
        Me.LB_Sistema.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_Sistema.Name = "LB_Sistema"
        Me.LB_Sistema.Size = New System.Drawing.Size(67, 20)
        Me.LB_Sistema.TabIndex = 14
        Me.LB_Sistema.Text = "Sistema"
        '
        'LinkLabel1
        '
        Me.LinkLabel1.AutoSize = True
        Me.LinkLabel1.Location = New System.Drawing.Point(82, 379)
        Me.LinkLabel1.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LinkLabel1.Name = "LinkLabel1"
        Me.LinkLabel1.Size = New System.Drawing.Size(305, 20)
        Me.LinkLabel1.TabIndex = 13
        Me.LinkLabel1.TabStop = True
        Me.LinkLabel1.Text = "Sistema Criado por Autor Exemplo"
        '
        'LB_Versao
        '
        Me.LB_Versao.AutoSize = True
        Me.LB_Versao.Location = New System.Drawing.Point(324, 8)
        Me.LB_Versao.Margin = New System.Windows.Forms.Padding(4, 0, 4, 0)
        Me.LB_Versao.Name = "LB_Versao"
        Me.LB_Versao.Size = New System.Drawing.Size(60, 20)
        Me.LB_Versao.TabIndex = 12
        Me.LB_Versao.Text = "Versão"
        '
        'FRM_Sobre
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(9.0!, 20.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(487, 411)
        Me.Controls.Add(Me.GroupBox1)
        Me.Controls.Add(Me.LB_Sistema)
        Me.Controls.Add(Me.LinkLabel1)
        Me.Controls.Add(Me.LB_Versao)
        Me.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedSingle
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(4, 5, 4, 5)
        Me.MaximizeBox = False
        Me.Name = "FRM_Sobre"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Sobre"
        Me.GroupBox1.ResumeLayout(False)
        Me.GroupBox1.PerformLayout()
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents GroupBox1 As System.Windows.Forms.GroupBox
    Friend WithEvents LB_MemoriaDisponivel As System.Windows.Forms.Label
    Friend WithEvents LB_SO As System.Windows.Forms.Label
    Friend WithEvents LB_MemoriaFisica As System.Windows.Forms.Label
    Friend WithEvents LB_Dominio As System.Windows.Forms.Label
    Friend WithEvents LB_Bits As System.Windows.Forms.Label
    Friend WithEvents LB_NomePC As System.Windows.Forms.Label
    Friend WithEvents LB_UserName As System.Windows.Forms.Label
    Friend WithEvents LB_Sistema As System.Windows.Forms.Label
    Friend WithEvents LinkLabel1 As System.Windows.Forms.LinkLabel
    Friend WithEvents LB_Versao As System.Windows.Forms.Label
End Class
