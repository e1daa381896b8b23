' Drives frmCajero through its own buttons; needs a display (Xvfb). The tests share one class so
' that xunit runs them one at a time.
Public Class frmCajeroTests

    Private Shared Function Abrir() As frmCajero
        Dim form As New frmCajero()
        form.Show()
        Return form
    End Function

    Private Shared Sub Pulsar(form As Form, boton As String)
        CType(form.Controls(boton), Button).PerformClick()
    End Sub

    <Fact>
    Public Sub Procesar_AddsTheSplitRowAndClearsTheBox()
        Dim form = Abrir()
        form.Controls("txtCantidad").Text = "275"
        Pulsar(form, "btnProcesar")
        Dim fila = CType(form.Controls("lvCantidad"), ListView).Items(0)
        Assert.Equal({"275", "2", "1", "1", "0", "1", "0", "0"}, fila.SubItems.Cast(Of ListViewItem.ListViewSubItem).Select(Function(s) s.Text))
        Assert.Equal("", form.Controls("txtCantidad").Text)
        Assert.True(form.Controls("txtCantidad").Focused)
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
        ' The question is a form of its own while it waits; the timer answers it.
        Dim reloj As New Timer With {.Interval = 200}
        AddHandler reloj.Tick, Sub()
                                   Dim pregunta = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) TypeOf f IsNot frmCajero)
                                   If pregunta IsNot Nothing Then reloj.Stop() : pregunta.DialogResult = respuesta
                               End Sub
        reloj.Start()
        Pulsar(form, "btnSalir")
        Assert.Equal(cierra, form.IsDisposed)
        form.Dispose()
    End Sub
End Class
