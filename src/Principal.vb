''' <summary>
''' The main window. Its menus open Facturas, Presupuestos, Remitos and CargaStock, and every report
''' form (each class named form...); each item creates a new instance of its form and shows it.
''' </summary>
Public Class Principal

    Private Sub Principal_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        For Each tipo In {GetType(Facturas), GetType(Presupuestos), GetType(Remitos), GetType(CargaStock)}
            ComprobantesMenu.DropDownItems.Add(tipo.Name, Nothing, Sub() CType(Activator.CreateInstance(tipo), Form).Show())
        Next
        For Each tipo In GetType(Principal).Assembly.GetTypes().Where(Function(t) t.Name.StartsWith("form") AndAlso t.IsSubclassOf(GetType(Form))).OrderBy(Function(t) t.Name)
            ReportesMenu.DropDownItems.Add(tipo.Name, Nothing, Sub() CType(Activator.CreateInstance(tipo), Form).Show())
        Next
    End Sub
End Class
