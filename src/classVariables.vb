''' <summary>
''' Holds Shared fields that any code can set and read without creating an instance; the strings
''' start as Nothing and the Boolean as False until assigned.
''' </summary>
Public Class classVariables
    ''' <summary>
    ''' A value stays visible to every later reader until some code overwrites it.
    ''' </summary>
    Public Shared dondeBuscaCliente As String
    Public Shared dondeBuscaProveedor As String
    Public Shared dondeBuscaArticulo As String
    Public Shared dondeBuscaClienteRenglon As String
    Public Shared dondeBuscaRubro As String
    Public Shared dondeBuscaLaboratorio As String
    Public Shared dondeBuscaRemito As String
    Public Shared dondeBuscaCargaStock As String
    Public Shared vieneBuscaCupon As Boolean
    Public Shared NumeroPdf As String
    Public Shared dondeBuscaCtaCheque As String


End Class
