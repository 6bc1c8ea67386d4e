<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_menu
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
        Me.components = New System.ComponentModel.Container()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_menu))
        Me.MenuStrip1 = New System.Windows.Forms.MenuStrip()
        Me.CadastroToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.LivrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatóriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem1 = New System.Windows.Forms.ToolStripSeparator()
        Me.SairToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.SobreToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.IndiceToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem2 = New System.Windows.Forms.ToolStripSeparator()
        Me.SobreToolStripMenuItem1 = New System.Windows.Forms.ToolStripMenuItem()
        Me.ToolStripMenuItem3 = New System.Windows.Forms.ToolStripSeparator()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.CMD_CadLivros = New System.Windows.Forms.Button()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMD_Relatorios = New System.Windows.Forms.Button()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        Me.StatusStrip1 = New System.Windows.Forms.StatusStrip()
        Me.LB_Relogio = New System.Windows.Forms.ToolStripStatusLabel()
        Me.Timer1 = New System.Windows.Forms.Timer(Me.components)
        Me.CMD_Ocultar = New System.Windows.Forms.Button()
        Me.Timer2 = New System.Windows.Forms.Timer(Me.components)
        Me.ContextMenuStrip1 = New System.Windows.Forms.ContextMenuStrip(Me.components)
        Me.CadastrarLivrosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.RelatoriosToolStripMenuItem = New System.Windows.Forms.ToolStripMenuItem()
        Me.MenuStrip1.SuspendLayout()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.StatusStrip1.SuspendLayout()
        Me.ContextMenuStrip1.SuspendLayout()
        Me.SuspendLayout()
        '
        'MenuStrip1
        '
        resources.ApplyResources(Me.MenuStrip1, "MenuStrip1")
        Me.MenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastroToolStripMenuItem, Me.SobreToolStripMenuItem})
        Me.MenuStrip1.MdiWindowListItem = Me.SobreToolStripMenuItem
        Me.MenuStrip1.Name = "MenuStrip1"
        '
        'CadastroToolStripMenuItem
        '
        Me.CadastroToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LivrosToolStripMenuItem, Me.RelatóriosToolStripMenuItem, Me.ToolStripMenuItem1, Me.SairToolStripMenuItem})
        Me.CadastroToolStripMenuItem.Name = "CadastroToolStripMenuItem"
        resources.ApplyResources(Me.CadastroToolStripMenuItem, "CadastroToolStripMenuItem")
        '
        'LivrosToolStripMenuItem
        '
        resources.ApplyResources(Me.LivrosToolStripMenuItem, "LivrosToolStripMenuItem")
        Me.LivrosToolStripMenuItem.Name = "LivrosToolStripMenuItem"
        '
        'RelatóriosToolStripMenuItem
        '
        resources.ApplyResources(Me.RelatóriosToolStripMenuItem, "RelatóriosToolStripMenuItem")
        Me.RelatóriosToolStripMenuItem.Name = "RelatóriosToolStripMenuItem"
        '
        'ToolStripMenuItem1
        '
        Me.ToolStripMenuItem1.Name = "ToolStripMenuItem1"
        resources.ApplyResources(Me.ToolStripMenuItem1, "ToolStripMenuItem1")
        '
        'SairToolStripMenuItem
        '
        resources.ApplyResources(Me.SairToolStripMenuItem, "SairToolStripMenuItem")
        Me.SairToolStripMenuItem.Name = "SairToolStripMenuItem"
        '
        'SobreToolStripMenuItem
        '
        Me.SobreToolStripMenuItem.DropDownItems.AddRange(New System.Windows.Forms.ToolStripItem() {Me.IndiceToolStripMenuItem, Me.ToolStripMenuItem2, Me.SobreToolStripMenuItem1, Me.ToolStripMenuItem3})
        Me.SobreToolStripMenuItem.Name = "SobreToolStripMenuItem"
        resources.ApplyResources(Me.SobreToolStripMenuItem, "SobreToolStripMenuItem")
        '
        'IndiceToolStripMenuItem
        '
        resources.ApplyResources(Me.IndiceToolStripMenuItem, "IndiceToolStripMenuItem")
        Me.IndiceToolStripMenuItem.Name = "IndiceToolStripMenuItem"
        '
        'ToolStripMenuItem2
        '
        Me.ToolStripMenuItem2.Name = "ToolStripMenuItem2"
        resources.ApplyResources(Me.ToolStripMenuItem2, "ToolStripMenuItem2")
        '
        'SobreToolStripMenuItem1
        '
        resources.ApplyResources(Me.SobreToolStripMenuItem1, "SobreToolStripMenuItem1")
        Me.SobreToolStripMenuItem1.Name = "SobreToolStripMenuItem1"
        '
        'ToolStripMenuItem3
        '
        Me.ToolStripMenuItem3.Name = "ToolStripMenuItem3"
        resources.ApplyResources(Me.ToolStripMenuItem3, "ToolStripMenuItem3")
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.BackColor = System.Drawing.Color.Transparent
        Me.FlowLayoutPanel1.Controls.Add(Me.CMD_CadLivros)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.CMD_Relatorios)
        resources.ApplyResources(Me.FlowLayoutPanel1, "FlowLayoutPanel1")
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        '
        'CMD_CadLivros
        '
        resources.ApplyResources(Me.CMD_CadLivros, "CMD_CadLivros")
        Me.CMD_CadLivros.Name = "CMD_CadLivros"
        Me.ToolTip1.SetToolTip(Me.CMD_CadLivros, resources.GetString("CMD_CadLivros.ToolTip"))
        Me.CMD_CadLivros.UseVisualStyleBackColor = True
        '
        'Label1
        '
        resources.ApplyResources(Me.Label1, "Label1")
        Me.Label1.Name = "Label1"
        '
        'CMD_Relatorios
        '
        resources.ApplyResources(Me.CMD_Relatorios, "CMD_Relatorios")
        Me.CMD_Relatorios.Name = "CMD_Relatorios"
        Me.ToolTip1.SetToolTip(Me.CMD_Relatorios, resources.GetString("CMD_Relatorios.ToolTip"))
        Me.CMD_Relatorios.UseVisualStyleBackColor = True
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'StatusStrip1
        '
        resources.ApplyResources(Me.StatusStrip1, "StatusStrip1")
        Me.StatusStrip1.GripMargin = New System.Windows.Forms.Padding(10)
        Me.StatusStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.LB_Relogio})
        Me.StatusStrip1.Name = "StatusStrip1"
        Me.ToolTip1.SetToolTip(Me.StatusStrip1, resources.GetString("StatusStrip1.ToolTip"))
        '
        'LB_Relogio
        '
        Me.LB_Relogio.Name = "LB_Relogio"
        resources.ApplyResources(Me.LB_Relogio, "LB_Relogio")
        '
        'CMD_Ocultar
        '
        resources.ApplyResources(Me.CMD_Ocultar, "CMD_Ocultar")
        Me.CMD_Ocultar.Name = "CMD_Ocultar"
        Me.CMD_Ocultar.UseVisualStyleBackColor = True
        '
        'ContextMenuStrip1
        '
        resources.ApplyResources(Me.ContextMenuStrip1, "ContextMenuStrip1")
        Me.ContextMenuStrip1.Items.AddRange(New System.Windows.Forms.ToolStripItem() {Me.CadastrarLivrosToolStripMenuItem, Me.RelatoriosToolStripMenuItem})
        Me.ContextMenuStrip1.Name = "ContextMenuStrip1"
        '
        'CadastrarLivrosToolStripMenuItem
        '
        resources.ApplyResources(Me.CadastrarLivrosToolStripMenuItem, "CadastrarLivrosToolStripMenuItem")
        Me.CadastrarLivrosToolStripMenuItem.Name = "CadastrarLivrosToolStripMenuItem"
        '
        'RelatoriosToolStripMenuItem
        '
        resources.ApplyResources(Me.RelatoriosToolStripMenuItem, "RelatoriosToolStripMenuItem")
        Me.RelatoriosToolStripMenuItem.Name = "RelatoriosToolStripMenuItem"
        '
        'FRM_menu
        '
        resources.ApplyResources(Me, "$this")
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ContextMenuStrip = Me.ContextMenuStrip1
        Me.Controls.Add(Me.StatusStrip1)
        Me.Controls.Add(Me.CMD_Ocultar)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Controls.Add(Me.MenuStrip1)
        Me.Cursor = System.Windows.Forms.Cursors.Default
        Me.DoubleBuffered = True
        Me.IsMdiContainer = True
        Me.MainMenuStrip = Me.MenuStrip1
        Me.Name = "FRM_menu"
        Me.TransparencyKey = System.Drawing.Color.Transparent
        Me.MenuStrip1.ResumeLayout(False)
        Me.MenuStrip1.PerformLayout()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.StatusStrip1.ResumeLayout(False)
        Me.StatusStrip1.PerformLayout()
        Me.ContextMenuStrip1.ResumeLayout(False)
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub
    Friend WithEvents MenuStrip1 As System.Windows.Forms.MenuStrip
    Friend WithEvents CadastroToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents LivrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem1 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SairToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents SobreToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatóriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents CMD_CadLivros As System.Windows.Forms.Button
    Friend WithEvents CMD_Relatorios As System.Windows.Forms.Button
    Friend WithEvents IndiceToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem2 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents SobreToolStripMenuItem1 As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents ToolStripMenuItem3 As System.Windows.Forms.ToolStripSeparator
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
    Friend WithEvents CMD_Ocultar As System.Windows.Forms.Button
    Friend WithEvents Timer1 As System.Windows.Forms.Timer
    Friend WithEvents StatusStrip1 As System.Windows.Forms.StatusStrip
    Friend WithEvents LB_Relogio As System.Windows.Forms.ToolStripStatusLabel
    Friend WithEvents Timer2 As System.Windows.Forms.Timer
    Friend WithEvents ContextMenuStrip1 As System.Windows.Forms.ContextMenuStrip
    Friend WithEvents CadastrarLivrosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem
    Friend WithEvents RelatoriosToolStripMenuItem As System.Windows.Forms.ToolStripMenuItem

End Class
