<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class FRM_Ficha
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
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(FRM_Ficha))
        Me.NumericUpDown1 = New System.Windows.Forms.NumericUpDown()
        Me.Label1 = New System.Windows.Forms.Label()
        Me.CMD_Imprimir = New System.Windows.Forms.Button()
        Me.Visualiza = New System.Windows.Forms.PrintPreviewControl()
        Me.CMD_Sair = New System.Windows.Forms.Button()
        Me.Documento = New System.Drawing.Printing.PrintDocument()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.FlowLayoutPanel1 = New System.Windows.Forms.FlowLayoutPanel()
        Me.Label8 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.ToolTip1 = New System.Windows.Forms.ToolTip(Me.components)
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.FlowLayoutPanel1.SuspendLayout()
        Me.SuspendLayout()
        '
        'NumericUpDown1
        '
        Me.NumericUpDown1.Font = New System.Drawing.Font("Microsoft Sans Serif", 9.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.NumericUpDown1.Location = New System.Drawing.Point(64, 3)
        Me.NumericUpDown1.Maximum = New Decimal(New Integer() {500, 0, 0, 0})
        Me.NumericUpDown1.Name = "NumericUpDown1"
        Me.NumericUpDown1.Size = New System.Drawing.Size(75, 22)
        Me.NumericUpDown1.TabIndex = 1
        Me.ToolTip1.SetToolTip(Me.NumericUpDown1, "Zoom")
        Me.NumericUpDown1.Value = New Decimal(New Integer() {50, 0, 0, 0})
        '
        'Label1
        '
        Me.Label1.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(3, 0)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(55, 26)
        Me.Label1.TabIndex = 8
        Me.Label1.Text = "Zoom"
        Me.Label1.TextAlign = System.Drawing.ContentAlignment.MiddleCenter
        '
        'CMD_Imprimir
        '
        Me.CMD_Imprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Imprimir.Image = CType(resources.GetObject("CMD_Imprimir.Image"), System.Drawing.Image)
        Me.CMD_Imprimir.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMD_Imprimir.Location = New System.Drawing.Point(223, 3)
        Me.CMD_Imprimir.Name = "CMD_Imprimir"
        Me.CMD_Imprimir.Size = New System.Drawing.Size(114, 38)
        Me.CMD_Imprimir.TabIndex = 2
        Me.CMD_Imprimir.Text = "&Imprimir"
        Me.CMD_Imprimir.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CMD_Imprimir, "Imprimir a ficha")
        Me.CMD_Imprimir.UseVisualStyleBackColor = True
        '
        'Visualiza
        '
        Me.Visualiza.AutoZoom = False
        Me.Visualiza.Location = New System.Drawing.Point(3, 47)
        Me.Visualiza.Name = "Visualiza"
        Me.Visualiza.Size = New System.Drawing.Size(308, 127)
        Me.Visualiza.TabIndex = 8
        Me.ToolTip1.SetToolTip(Me.Visualiza, "Visualizar impressao")
        Me.Visualiza.Zoom = 0.4R
        '
        'CMD_Sair
        '
        Me.CMD_Sair.DialogResult = System.Windows.Forms.DialogResult.Cancel
        Me.CMD_Sair.Font = New System.Drawing.Font("Microsoft Sans Serif", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.CMD_Sair.Image = CType(resources.GetObject("CMD_Sair.Image"), System.Drawing.Image)
        Me.CMD_Sair.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.CMD_Sair.Location = New System.Drawing.Point(421, 3)
        Me.CMD_Sair.Name = "CMD_Sair"
        Me.CMD_Sair.Size = New System.Drawing.Size(75, 38)
        Me.CMD_Sair.TabIndex = 3
        Me.CMD_Sair.Text = "&Sair"
        Me.CMD_Sair.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.ToolTip1.SetToolTip(Me.CMD_Sair, "Fechar")
        Me.CMD_Sair.UseVisualStyleBackColor = True
        '
        'Documento
        '
        Me.Documento.DocumentName = "documento"
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'FlowLayoutPanel1
        '
        Me.FlowLayoutPanel1.Controls.Add(Me.Label1)
        Me.FlowLayoutPanel1.Controls.Add(Me.NumericUpDown1)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label8)
        Me.FlowLayoutPanel1.Controls.Add(Me.CMD_Imprimir)
        Me.FlowLayoutPanel1.Controls.Add(Me.Label2)
        Me.FlowLayoutPanel1.Controls.Add(Me.CMD_Sair)
        Me.FlowLayoutPanel1.Controls.Add(Me.Visualiza)
        Me.FlowLayoutPanel1.Location = New System.Drawing.Point(12, 3)
        Me.FlowLayoutPanel1.Name = "FlowLayoutPanel1"
        Me.FlowLayoutPanel1.Size = New System.Drawing.Size(533, 220)
        Me.FlowLayoutPanel1.TabIndex = 9
        '
        'Label8
        '
        Me.Label8.Location = New System.Drawing.Point(145, 0)
        Me.Label8.Name = "Label8"
        Me.Label8.Size = New System.Drawing.Size(72, 41)
        Me.Label8.TabIndex = 10
        '
        'Label2
        '
        Me.Label2.Location = New System.Drawing.Point(343, 0)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(72, 41)
        Me.Label2.TabIndex = 9
        '
        'ToolTip1
        '
        Me.ToolTip1.IsBalloon = True
        '
        'FRM_Ficha
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.CancelButton = Me.CMD_Sair
        Me.ClientSize = New System.Drawing.Size(551, 399)
        Me.Controls.Add(Me.FlowLayoutPanel1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "FRM_Ficha"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Ficha Tecnica"
        CType(Me.NumericUpDown1, System.ComponentModel.ISupportInitialize).EndInit()
        Me.FlowLayoutPanel1.ResumeLayout(False)
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents NumericUpDown1 As System.Windows.Forms.NumericUpDown
    Friend WithEvents Label1 As System.Windows.Forms.Label
    Friend WithEvents CMD_Imprimir As System.Windows.Forms.Button
    Friend WithEvents Visualiza As System.Windows.Forms.PrintPreviewControl
    Friend WithEvents CMD_Sair As System.Windows.Forms.Button
    Friend WithEvents Documento As System.Drawing.Printing.PrintDocument
    Friend WithEvents PrintDialog1 As System.Windows.Forms.PrintDialog
    Friend WithEvents FlowLayoutPanel1 As System.Windows.Forms.FlowLayoutPanel
    Friend WithEvents Label8 As System.Windows.Forms.Label
    Friend WithEvents Label2 As System.Windows.Forms.Label
    Friend WithEvents ToolTip1 As System.Windows.Forms.ToolTip
End Class
