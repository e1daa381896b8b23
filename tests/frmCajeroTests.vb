' Drives frmCajero through its own buttons; needs a display (Xvfb). The tests share one class so
' that xunit runs them one at a time.
Public Class frmCajeroTests

    ''' <summary>
    ''' Each test opens its own form, and the test disposes of it at the end so no form is left in
    ''' Application.OpenForms for a later Responder to find.
    ''' </summary>
    Private Shared Function Abrir() As frmCajero
        Dim form As New frmCajero()
        form.Show()
        Return form
    End Function

    Private Shared Sub Pulsar(form As Form, boton As String)
        ' Controls are looked up by name among the form's top-level controls, so a control inside
        ' a container would not be found here.
        CType(form.Controls(boton), Button).PerformClick()
    End Sub

    ' A question or dialog is a form of its own while it waits; the timer answers it.
    Private Shared Sub Responder(respuesta As DialogResult)
        ' Responder has to be called before the click that opens the dialog, because the click
        ' blocks until the dialog closes; the timer's ticks still run inside that modal loop.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   ' Any open form other than frmCajero counts as the question, so
                                   ' exactly one dialog should be open at a time.
                                   Dim pregunta = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f IsNot frmCajero)
                                   ' The timer stops before answering so that it answers only
                                   ' once; setting DialogResult closes the modal form.
                                   If pregunta IsNot Nothing Then reloj.Stop() : pregunta.DialogResult = respuesta
                               End Sub
        reloj.Start()
    End Sub

    <Fact>
    Public Sub Procesar_AddsTheSplitRowAndClearsTheBox()
        Dim form = Abrir()
        form.Controls("txtCantidad").Text = "275"
        Pulsar(form, "btnProcesar")
        Dim fila = CType(form.Controls("lvCantidad"), ListView).Items(0)
        ' With 275 the row holds the amount followed by seven counts; the first count, 2, falls
        ' under the column headed "Billetes de 100".
        Assert.Equal({"275", "2", "1", "1", "0", "1", "0", "0"}, fila.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal("", form.Controls("txtCantidad").Text)
        Assert.True(form.Controls("txtCantidad").Focused)
        ' Empty or non-numeric text is refused with a message and adds no row.
        For Each texto In {"", "abc"}
            form.Controls("txtCantidad").Text = texto
            Responder(DialogResult.OK)
            Pulsar(form, "btnProcesar")
        Next
        Assert.Equal(1, CType(form.Controls("lvCantidad"), ListView).Items.Count)
        form.Dispose()
    End Sub

    <Fact>
    Public Sub Cancelar_ClearsAndFocusesTheBox()
        Dim form = Abrir()
        form.Controls("txtCantidad").Text = "50"
        Pulsar(form, "btnCancelar")
        Assert.Equal("", form.Controls("txtCantidad").Text)
        Assert.True(form.Controls("txtCantidad").Focused)
        form.Dispose()
    End Sub

    <Theory>
    <InlineData(DialogResult.Yes, True)>
    <InlineData(DialogResult.No, False)>
    Public Sub Salir_ClosesOnlyOnYes(respuesta As DialogResult, cierra As Boolean)
        Dim form = Abrir()
        Responder(respuesta)
        Pulsar(form, "btnSalir")
        ' With Yes the shown form closes and is disposed; with No it stays open until the Dispose
        ' below.
        Assert.Equal(cierra, form.IsDisposed)
        form.Dispose()
    End Sub

    ' Needs the CUPS-PDF printer of stubs/printer.sh, which writes each job to ~/PDF.
    <Fact>
    Public Sub Imprimir_PrintsTheRowsToThePdfPrinter()
        Dim salida = IO.Path.Combine(Environment.GetFolderPath(Environment.SpecialFolder.UserProfile), "PDF")
        ' PDFs written before this moment are ignored, so an older job cannot satisfy the test.
        Dim inicio = DateTime.Now
        Dim form = Abrir()
        form.Controls("txtCantidad").Text = "275"
        Pulsar(form, "btnProcesar")
        Responder(DialogResult.OK)
        Pulsar(form, "Button1")
        form.Dispose()
        Dim texto = ""
        Dim limite = DateTime.Now.AddSeconds(60)
        ' The loop polls every half second for up to 60 seconds, since the printer writes the PDF
        ' asynchronously.
        Do Until texto.Contains("275 2 1 1 0 1") OrElse DateTime.Now > limite
            Threading.Thread.Sleep(500)
            If Not IO.Directory.Exists(salida) Then Continue Do
            For Each pdf In IO.Directory.GetFiles(salida, "*.pdf").Where(Function(f) IO.File.GetLastWriteTime(f) > inicio)
                Dim pdftotext = Diagnostics.Process.Start(New Diagnostics.ProcessStartInfo("pdftotext", "-layout """ & pdf & """ -") With {.UseShellExecute = False, .RedirectStandardOutput = True})
                ' Runs of whitespace are collapsed to one space, so the columns of the layout
                ' output compare as plain single-spaced text.
                texto = Text.RegularExpressions.Regex.Replace(pdftotext.StandardOutput.ReadToEnd(), "\s+", " ")
                pdftotext.WaitForExit()
            Next
        Loop
        Assert.Contains("Cantidad Billetes de 100", texto)
        Assert.Contains("275 2 1 1 0 1", texto)
    End Sub
End Class
