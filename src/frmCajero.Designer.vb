<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()>
Partial Class frmCajero
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
    <System.Diagnostics.DebuggerNonUserCode()>
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()>
    Private Sub InitializeComponent()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(frmCajero))
        Me.Label1 = New System.Windows.Forms.Label()
        Me.Label2 = New System.Windows.Forms.Label()
        Me.Label3 = New System.Windows.Forms.Label()
        Me.lvCantidad = New System.Windows.Forms.ListView()
        Me.Cantidad = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Billetes100 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Billetes50 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Billetes20 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Billetes10 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Billetes5 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Monedas2 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.Monedas1 = CType(New System.Windows.Forms.ColumnHeader(), System.Windows.Forms.ColumnHeader)
        Me.txtCantidad = New System.Windows.Forms.TextBox()
        Me.btnProcesar = New System.Windows.Forms.Button()
        Me.btnSalir = New System.Windows.Forms.Button()
        Me.btnCancelar = New System.Windows.Forms.Button()
        Me.Button1 = New System.Windows.Forms.Button()
        Me.PrintDialog1 = New System.Windows.Forms.PrintDialog()
        Me.PrintDocument1 = New System.Drawing.Printing.PrintDocument()
        Me.SuspendLayout()
        '
        'Label1
        '
        Me.Label1.AutoSize = True
        Me.Label1.Font = New System.Drawing.Font("Arial Rounded MT Bold", 15.75!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.Label1.Location = New System.Drawing.Point(135, 37)
        Me.Label1.Name = "Label1"
        Me.Label1.Size = New System.Drawing.Size(696, 32)
        Me.Label1.TabIndex = 0
        Me.Label1.Text = "Cajero - Simulación de cambio ( Billetes y Monedas )"
        '
        'Label2
        '
        Me.Label2.AutoSize = True
        Me.Label2.Location = New System.Drawing.Point(33, 96)
        Me.Label2.Name = "Label2"
        Me.Label2.Size = New System.Drawing.Size(216, 23)
        Me.Label2.TabIndex = 1
        Me.Label2.Text = "Cantidad a Cambiar :"
        '
        'Label3
        '
        Me.Label3.AutoSize = True
        Me.Label3.Location = New System.Drawing.Point(262, 171)
        Me.Label3.Name = "Label3"
        Me.Label3.Size = New System.Drawing.Size(317, 23)
        Me.Label3.TabIndex = 2
        Me.Label3.Text = "Resumen de Billetes y Monedas"
        '
        'lvCantidad
        '
        Me.lvCantidad.Columns.AddRange(New System.Windows.Forms.ColumnHeader() {Me.Cantidad, Me.Billetes100, Me.Billetes50, Me.Billetes20, Me.Billetes10, Me.Billetes5, Me.Monedas2, Me.Monedas1})
        Me.lvCantidad.Font = New System.Drawing.Font("Calibri", 9.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.lvCantidad.GridLines = True
        Me.lvCantidad.HideSelection = False
        Me.lvCantidad.Location = New System.Drawing.Point(15, 190)
        Me.lvCantidad.Name = "lvCantidad"
        Me.lvCantidad.Size = New System.Drawing.Size(800, 110)
        Me.lvCantidad.TabIndex = 3
        Me.lvCantidad.UseCompatibleStateImageBehavior = False
        Me.lvCantidad.View = System.Windows.Forms.View.Details
        '
        'Cantidad
        '
        Me.Cantidad.Text = "Cantidad"
        Me.Cantidad.Width = 100
        '
        'Billetes100
        '
        Me.Billetes100.Text = "Billetes 100€"
        Me.Billetes100.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Billetes100.Width = 100
        '
        'Billetes50
        '
        Me.Billetes50.Text = "Billetes 50€"
        Me.Billetes50.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Billetes50.Width = 100
        '
        'Billetes20
        '
        Me.Billetes20.Text = "Billetes 20€"
        Me.Billetes20.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Billetes20.Width = 100
        '
        'Billetes10
        '
        Me.Billetes10.Text = "Billetes 10€"
        Me.Billetes10.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Billetes10.Width = 100
        '
        'Billetes5
        '
        Me.Billetes5.Text = "Billetes 5€"
        Me.Billetes5.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Billetes5.Width = 100
        '
        'Monedas2
        '
        Me.Monedas2.Text = "Monedas 2€ "
        Me.Monedas2.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Monedas2.Width = 100
        '
        'Monedas1
        '
        Me.Monedas1.Text = "Monedas 1€"
        Me.Monedas1.TextAlign = System.Windows.Forms.HorizontalAlignment.Center
        Me.Monedas1.Width = 100
        '
        'txtCantidad
        '
        Me.txtCantidad.Location = New System.Drawing.Point(266, 92)
        Me.txtCantidad.Name = "txtCantidad"
        Me.txtCantidad.Size = New System.Drawing.Size(100, 31)
        Me.txtCantidad.TabIndex = 4
        '
        'btnProcesar
        '
        Me.btnProcesar.Image = CType(resources.GetObject("btnProcesar.Image"), System.Drawing.Image)
        Me.btnProcesar.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnProcesar.Location = New System.Drawing.Point(420, 93)
        Me.btnProcesar.Name = "btnProcesar"
        Me.btnProcesar.Size = New System.Drawing.Size(140, 30)
        Me.btnProcesar.TabIndex = 5
        Me.btnProcesar.Text = "Procesar"
        Me.btnProcesar.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnProcesar.UseVisualStyleBackColor = True
        '
        'btnSalir
        '
        Me.btnSalir.Image = CType(resources.GetObject("btnSalir.Image"), System.Drawing.Image)
        Me.btnSalir.ImageAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnSalir.Location = New System.Drawing.Point(35, 350)
        Me.btnSalir.Name = "btnSalir"
        Me.btnSalir.Size = New System.Drawing.Size(95, 40)
        Me.btnSalir.TabIndex = 6
        Me.btnSalir.Text = "Salir"
        Me.btnSalir.TextAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnSalir.UseVisualStyleBackColor = True
        '
        'btnCancelar
        '
        Me.btnCancelar.Image = CType(resources.GetObject("btnCancelar.Image"), System.Drawing.Image)
        Me.btnCancelar.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.btnCancelar.Location = New System.Drawing.Point(204, 350)
        Me.btnCancelar.Name = "btnCancelar"
        Me.btnCancelar.Size = New System.Drawing.Size(129, 40)
        Me.btnCancelar.TabIndex = 7
        Me.btnCancelar.Text = "Cancelar"
        Me.btnCancelar.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.btnCancelar.UseVisualStyleBackColor = True
        '
        'Button1
        '
        Me.Button1.Image = CType(resources.GetObject("Button1.Image"), System.Drawing.Image)
        Me.Button1.ImageAlign = System.Drawing.ContentAlignment.MiddleLeft
        Me.Button1.Location = New System.Drawing.Point(420, 350)
        Me.Button1.Name = "Button1"
        Me.Button1.Size = New System.Drawing.Size(395, 40)
        Me.Button1.TabIndex = 8
        Me.Button1.Text = "Imprimir contenido del ListView"
        Me.Button1.TextAlign = System.Drawing.ContentAlignment.MiddleRight
        Me.Button1.UseVisualStyleBackColor = True
        '
        'PrintDialog1
        '
        Me.PrintDialog1.UseEXDialog = True
        '
        'PrintDocument1
        '
        '
        'frmCajero
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(12.0!, 23.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(830, 407)
        Me.Controls.Add(Me.Button1)
        Me.Controls.Add(Me.btnCancelar)
        Me.Controls.Add(Me.btnSalir)
        Me.Controls.Add(Me.btnProcesar)
        Me.Controls.Add(Me.txtCantidad)
        Me.Controls.Add(Me.lvCantidad)
        Me.Controls.Add(Me.Label3)
        Me.Controls.Add(Me.Label2)
        Me.Controls.Add(Me.Label1)
        Me.Font = New System.Drawing.Font("Arial Rounded MT Bold", 12.0!, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.Fixed3D
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Margin = New System.Windows.Forms.Padding(5, 4, 5, 4)
        Me.MaximizeBox = False
        Me.Name = "frmCajero"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Cajero.  Simulación de Cambio (Billetes y Monedas) "
        Me.ResumeLayout(False)
        Me.PerformLayout()

    End Sub

    Friend WithEvents Label1 As Label
    Friend WithEvents Label2 As Label
    Friend WithEvents Label3 As Label
    Friend WithEvents lvCantidad As ListView
    Friend WithEvents txtCantidad As TextBox
    Friend WithEvents btnProcesar As Button
    Friend WithEvents btnSalir As Button
    Friend WithEvents btnCancelar As Button
    Friend WithEvents Cantidad As ColumnHeader
    Friend WithEvents Billetes100 As ColumnHeader
    Friend WithEvents Billetes50 As ColumnHeader
    Friend WithEvents Billetes20 As ColumnHeader
    Friend WithEvents Billetes10 As ColumnHeader
    Friend WithEvents Billetes5 As ColumnHeader
    Friend WithEvents Monedas2 As ColumnHeader
    Friend WithEvents Monedas1 As ColumnHeader
    Friend WithEvents Button1 As Button
    Friend WithEvents PrintDialog1 As PrintDialog
    Friend WithEvents PrintDocument1 As Printing.PrintDocument
End Class
