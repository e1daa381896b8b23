' Splits each whole-euro amount typed into the cashier form into the fewest 100, 50, 20, 10 and 5
' euro notes and 2 and 1 euro coins, and keeps one list view row per amount. The print button
' sends that list through the print dialog. The page handler then draws a header and the rows,
' carrying on to later pages through filaSiguiente, which must be back at zero when a job ends.
Imports System.Drawing.Printing
Public Class frmCajero

    ' Next row to print: a page that fills up leaves the rows after it to the next page.
    Private filaSiguiente As Integer

    Private Sub btnSalir_Click(sender As Object, e As EventArgs) Handles btnSalir.Click
        Dim respuesta As DialogResult = MessageBox.Show("Está seguro de salir? ", "salir", MessageBoxButtons.YesNo, MessageBoxIcon.Error)
        If (respuesta = DialogResult.Yes) Then
            Me.Close() ' para sglir del programa 
        End If
    End Sub

    Private Sub btnCancelar_Click(sender As Object, e As EventArgs) Handles btnCancelar.Click
        ' Only the input box is cleared; rows already added stay in the list.
        txtCantidad.Clear()
        txtCantidad.Focus()
    End Sub

    Private Sub btnProcesar_Click(sender As Object, e As EventArgs) Handles btnProcesar.Click
        Dim cantidad As Integer
        Dim b100, b50, b20, b10, b5, m2, m1 As Object
        ' The text is converted implicitly; empty, non-numeric or too large text is refused
        ' with a message and adds no row.
        Try
            cantidad = txtCantidad.Text
        Catch ex As Exception When TypeOf ex Is InvalidCastException OrElse TypeOf ex Is OverflowException
            MessageBox.Show("Introduzca una cantidad válida.", "Procesar", MessageBoxButtons.OK, MessageBoxIcon.Error)
            Exit Sub
        End Try
        ' Greedy split: each denomination takes what the larger ones leave. For 187 this gives
        ' 1×100, then 87 gives 1×50, 37 gives 1×20, 17 gives 1×10, 7 gives 1×5, 2 gives 1×2 and 0
        ' coins of 1. A negative amount yields negative counts because Mod keeps the sign of the
        ' dividend.
        b100 = (cantidad \ 100)
        b50 = ((cantidad Mod (100)) \ 50)
        b20 = ((cantidad Mod (100) Mod (50)) \ 20)
        b10 = ((cantidad Mod (100) Mod (50) Mod (20)) \ 10)
        b5 = ((cantidad Mod (100) Mod (50) Mod (20) Mod (10)) \ 5)
        m2 = ((cantidad Mod (100) Mod (50) Mod (20) Mod (10) Mod (5)) \ 2)
        m1 = (cantidad Mod (100) Mod (50) Mod (20) Mod (10) Mod (5) Mod (2))
        ' The amount goes first as subitem 0, and the seven counts follow from largest to
        ' smallest, which is the column order PrintPage reads.
        Dim obj As New ListViewItem(cantidad.ToString)
        obj.SubItems.Add(b100)
        obj.SubItems.Add(b50)
        obj.SubItems.Add(b20)
        obj.SubItems.Add(b10)
        obj.SubItems.Add(b5)
        obj.SubItems.Add(m2)
        obj.SubItems.Add(m1)
        lvCantidad.Items.Add(obj)
        txtCantidad.Clear()
        txtCantidad.Focus()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        PrintDialog1.Document = PrintDocument1
        ' Dialog and document then share one settings object, so the printer picked in the dialog
        ' is the one Print uses; cancelling the dialog prints nothing.
        PrintDocument1.PrinterSettings = PrintDialog1.PrinterSettings
        With PrintDocument1
            .PrinterSettings.DefaultPageSettings.Landscape = False
            If PrintDialog1.ShowDialog() = DialogResult.OK Then .Print()
        End With
    End Sub

    Private Sub PrintDocument1_PrintPage(sender As Object, e As Printing.PrintPageEventArgs) Handles PrintDocument1.PrintPage
        Dim y As Integer = 50
        e.Graphics.DrawString("Cantidad", New Font("Calibri", 10), Brushes.Black, 10, y)
        e.Graphics.DrawString("Billetes de 100€", New Font("Calibri", 10), Brushes.Black, 80, y)
        e.Graphics.DrawString("Billetes de 50€", New Font("Calibri", 10), Brushes.Black, 180, y)
        e.Graphics.DrawString("Billetes de 20€", New Font("Calibri", 10), Brushes.Black, 280, y)
        e.Graphics.DrawString("Billetes de 10€", New Font("Calibri", 10), Brushes.Black, 380, y)
        e.Graphics.DrawString("Billetes de 5€", New Font("Calibri", 10), Brushes.Black, 480, y)
        e.Graphics.DrawString("Monedas de 2€", New Font("Calibri", 10), Brushes.Black, 580, y)
        e.Graphics.DrawString("Monedas de 1€", New Font("Calibri", 10), Brushes.Black, 680, y)
        e.Graphics.DrawString("____________________________________________________________________________________________________________", New Font("Calibri", 10), Brushes.Black, 10, 60)

        y = 100
        ' Subitem indices 0 to 7 depend on the order in which btnProcesar adds them. Rows start
        ' below the header line at 60 and are 25 units apart, down to the bottom margin.
        For Each itm As ListViewItem In lvCantidad.Items
            ' Rows drawn on earlier pages are skipped; on a first page filaSiguiente is 0, so
            ' every row is drawn.
            If itm.Index < filaSiguiente Then Continue For
            e.Graphics.DrawString(itm.SubItems(0).Text, New Font("Calibri", 10), Brushes.Black, 20, y)
            e.Graphics.DrawString(itm.SubItems(1).Text, New Font("Calibri", 10), Brushes.Black, 100, y)
            e.Graphics.DrawString(itm.SubItems(2).Text, New Font("Calibri", 10), Brushes.Black, 200, y)
            e.Graphics.DrawString(itm.SubItems(3).Text, New Font("Calibri", 10), Brushes.Black, 300, y)
            e.Graphics.DrawString(itm.SubItems(4).Text, New Font("Calibri", 10), Brushes.Black, 400, y)
            e.Graphics.DrawString(itm.SubItems(5).Text, New Font("Calibri", 10), Brushes.Black, 500, y)
            e.Graphics.DrawString(itm.SubItems(6).Text, New Font("Calibri", 10), Brushes.Black, 600, y)
            e.Graphics.DrawString(itm.SubItems(7).Text, New Font("Calibri", 10), Brushes.Black, 700, y)
            y += 25
            ' A page breaks when another row would cross the bottom margin, but only while rows
            ' remain, so a last row that just fits doesn't produce a blank page. With a margin
            ' bottom of 300, the row drawn at 275 pushes y to 300, beyond 275, and the next page
            ' starts with the following row.
            If y > e.MarginBounds.Bottom - 25 AndAlso itm.Index < lvCantidad.Items.Count - 1 Then
                filaSiguiente = itm.Index + 1
                e.HasMorePages = True
                Exit Sub
            End If
        Next
        ' Reached only after the last row, so the next print job starts again from the first row.
        filaSiguiente = 0
    End Sub
End Class
