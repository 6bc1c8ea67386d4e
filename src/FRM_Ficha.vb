' Shows a print preview of a record card built from the public string fields, and lets the user
' print it. The caller must set those fields before the form loads, because Load names the
' document after titulo and PrintPage draws every field on each render. Resizing the window
' resizes the preview and sets the zoom control, whose change handler applies the zoom. The print
' button sends the same document to the printer chosen in the dialog.
Imports System.Drawing
Imports System.Drawing.Printing
Public Class FRM_Ficha
    Public titulo, autor, editora, ano, aquisicao, obs, genero, cod As String
    Private Sub FRM_Ficha_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Any error here only shows a message box, and the form still opens.
        On Error GoTo erro
        Documento.DocumentName() = titulo
        Visualiza.Document() = Documento

        Exit Sub
erro:
        MsgBox(Err.Description, vbExclamation, "Erro")

    End Sub


    Private Sub FRM_Ficha_SizeChanged(sender As Object, e As System.EventArgs) Handles MyBase.SizeChanged
        With Visualiza
            ' The preview keeps 20 units of width free and fills the height below its top, minus
            ' 40.
            .Width = Me.Width - 20

            .Height = Me.Height - 40 - .Top
            ' Setting the control's Value raises ValueChanged, which applies the zoom: maximized
            ' gives 1.0, otherwise 0.5.
            If Me.WindowState = FormWindowState.Maximized Then
                NumericUpDown1.Value = 100
            Else
                NumericUpDown1.Value = 50
            End If
        End With
        With FlowLayoutPanel1
            .Top = 0
            .Left = 0
            .Width = Me.Width
            .Height = Me.Height
        End With
    End Sub

    Private Sub Documento_PrintPage(ByVal sender As System.Object, ByVal e As System.Drawing.Printing.PrintPageEventArgs) Handles Documento.PrintPage
        Dim txtMargemEsquerda As Single = e.MarginBounds.Left
        Dim txtMargemDireita As Single = e.MarginBounds.Right
        Dim fontFichaTecnica As Font
        Dim fonTituloCampo As Font
        Dim IMGpath As String
        fontFichaTecnica = New Font("Verdana", 32, FontStyle.Bold)
        fonTituloCampo = New Font("Verdana", 10)

        Dim lapis As Pen = New Pen(Brushes.Black)
        IMGpath = Application.StartupPath + "\Logotipo.png"
        Dim incremento As Integer = 0
        e.PageSettings.PaperSize = New PaperSize("A2", 2100, 180)

        ' Dir returns an empty string when the logo file is missing. With the logo, the rule
        ' starts 20 units left of the margin and the title moves 50 units right; for a left margin
        ' of 100, the title sits at x 300 instead of 250.
        If Dir(IMGpath) <> "" Then

            e.Graphics.DrawLine(lapis, txtMargemEsquerda - 20, 75, txtMargemDireita, 75)
            ' Using disposes the image after drawing, so the file is not held open between
            ' renders.
            Using logo As Image = Image.FromFile(IMGpath)
                e.Graphics.DrawImage(logo, 10, 10)
            End Using
            incremento = 50
        Else
            e.Graphics.DrawLine(lapis, txtMargemEsquerda, 75, txtMargemDireita, 75)
            incremento = 0
        End If


        e.Graphics.DrawString("Ficha Tecnica", fontFichaTecnica, Brushes.Blue, txtMargemEsquerda + 150 + incremento, 100, New StringFormat())

        ' The fields are stacked 40 units apart, from y 200 to y 480, all at the left margin.
        e.Graphics.DrawString("Código: " + cod, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 200, New StringFormat())
        e.Graphics.DrawString("Titulo: " + titulo, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 240, New StringFormat())
        e.Graphics.DrawString("Autor: " + autor, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 280, New StringFormat())
        e.Graphics.DrawString("Editora: " + editora, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 320, New StringFormat())
        e.Graphics.DrawString("Ano: " + ano, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 360, New StringFormat())
        e.Graphics.DrawString("Aquisição: " + aquisicao, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 400, New StringFormat())
        e.Graphics.DrawString("Observação: " + obs, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 440, New StringFormat())
        e.Graphics.DrawString("Genero: " + genero, fonTituloCampo, Brushes.Black, txtMargemEsquerda, 480, New StringFormat())


        e.Graphics.DrawLine(lapis, txtMargemEsquerda, 160, txtMargemDireita, 160)
        ' The fonts and pen are created on every page render, so they are disposed at the end of
        ' each call.
        fontFichaTecnica.Dispose()
        fonTituloCampo.Dispose()
        lapis.Dispose()

    End Sub

    Private Sub NumericUpDown1_ValueChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles NumericUpDown1.ValueChanged
        Dim zoom = CInt(NumericUpDown1.Value)
        ' The preview's zoom must be a positive number, so a zero value is ignored.
        If zoom <= 0 Then
            Exit Sub
        End If
        ' Percent becomes a fraction, so a value of 50 gives a zoom of 0.5.
        Visualiza.Zoom = zoom / 100

    End Sub

    Private Sub CMD_Imprimir_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Imprimir.Click
        PrintDialog1.Document() = Documento
        ' This lets the user pick a page range in the dialog.
        PrintDialog1.AllowSomePages() = True


        If PrintDialog1.ShowDialog() = Windows.Forms.DialogResult.OK Then
            ' The printer chosen in the dialog is copied onto the document before printing.
            Documento.PrinterSettings() = PrintDialog1.PrinterSettings
            ' Mono's preview keeps its own controller on the document; this one sends it to the printer.
            Documento.PrintController = New StandardPrintController
            Documento.Print()
        End If

    End Sub

    Private Sub CMD_Sair_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles CMD_Sair.Click
        Me.Close()
    End Sub
End Class
