Namespace My.Resources

    ''' <summary>
    ''' The buttons' images, embedded from src/Resources as JalnoNex.&lt;name&gt;.png (blank placeholders
    ''' until the real art is put in their place).
    ''' </summary>
    Friend Module Resources
        Friend ReadOnly Property pdf As Bitmap
            Get
                Return Imagen("pdf")
            End Get
        End Property

        Friend ReadOnly Property print As Bitmap
            Get
                Return Imagen("print")
            End Get
        End Property

        Private Function Imagen(nombre As String) As Bitmap
            Return New Bitmap(Reflection.Assembly.GetExecutingAssembly().GetManifestResourceStream("JalnoNex." & nombre & ".png"))
        End Function
    End Module
End Namespace
