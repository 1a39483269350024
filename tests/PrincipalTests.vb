''' <summary>The start: Principal's menus open each of the 28 forms, each placed on Principal.</summary>
Public Class PrincipalTests
    Implements IDisposable

    Public Sub Dispose() Implements IDisposable.Dispose
        CerrarTodo()
    End Sub

    <Fact>
    Public Sub CadaMenuAbreSuFormularioCentradoArriba()
        BasesNuevas()
        Dim principal = JalnoNex.My.Forms.Principal
        principal.Show()
        Dim nombres = principal.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(menu) menu.DropDownItems.OfType(Of ToolStripItem)()).Select(Function(i) i.Text).ToList()

        Assert.Equal(28, nombres.Distinct().Count())
        For Each nombre In nombres
            Dim formulario = AbrirDesdePrincipal(nombre)
            Assert.Equal(New Point(CInt((principal.Width - formulario.Width) / 2), 0), formulario.Location)
            ' A report form on an empty table shows an empty page, not an error.
            Dim visor = formulario.Controls.Find("ReportViewer1", True).SingleOrDefault()
            If visor IsNot Nothing Then Assert.IsType(Of PictureBox)(visor.Controls.Cast(Of Control)().Single())
            formulario.Dispose()
        Next
        Assert.Subset(nombres.ToHashSet(), New HashSet(Of String) From {"Facturas", "Presupuestos", "Remitos", "CargaStock"})
    End Sub
End Class
