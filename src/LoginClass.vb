''' <summary>The type of the login field that Facturas and Presupuestos hold; nothing calls a member of it.</summary>
Public Class LoginClass
End Class
