Imports System.IO
Imports Mono.Data.Sqlite

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What the tests share: databases of their own (JALNONEX_BASES), the program started as a user starts
''' it (Principal and its menus), and a user's answer to the modal dialogs (save dialog, message box).
''' </summary>
Public Module Entorno

    ''' <summary>Points the program at a new, empty databases folder; numbers are formatted in the invariant culture.</summary>
    Public Function BasesNuevas() As String
        Dim carpeta = Path.Combine(Path.GetTempPath(), "jalnonex-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(carpeta)
        Environment.SetEnvironmentVariable("JALNONEX_BASES", carpeta)
        Threading.Thread.CurrentThread.CurrentCulture = Globalization.CultureInfo.InvariantCulture
        Return carpeta
    End Function

    ''' <summary>Runs SQL on a database of the current folder, created from its schema when missing.</summary>
    Public Sub Ejecutar(base As String, sql As String)
        Dim archivo = Path.Combine(Environment.GetEnvironmentVariable("JALNONEX_BASES"), base & ".db")
        If Not File.Exists(archivo) Then sql = File.ReadAllText(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "Bases", base & ".sql")) & sql
        Using conexion As New SqliteConnection("Data Source=" & archivo)
            conexion.Open()
            Using comando As New SqliteCommand(sql, conexion)
                comando.ExecuteNonQuery()
            End Using
        End Using
    End Sub

    Public Function Consultar(base As String, sql As String) As Object
        Using conexion As New SqliteConnection("Data Source=" & Path.Combine(Environment.GetEnvironmentVariable("JALNONEX_BASES"), base & ".db"))
            conexion.Open()
            Using comando As New SqliteCommand(sql, conexion)
                Return comando.ExecuteScalar()
            End Using
        End Using
    End Function

    ''' <summary>Shows Principal (the default instance every form centres on) and clicks the menu item of a form.</summary>
    Public Function AbrirDesdePrincipal(nombre As String) As Form
        Dim principal = JalnoNex.My.Forms.Principal
        principal.Show()
        Dim item = principal.MainMenuStrip.Items.OfType(Of ToolStripMenuItem)().SelectMany(Function(menu) menu.DropDownItems.OfType(Of ToolStripItem)()).Single(Function(i) i.Text = nombre)
        item.PerformClick()
        Return Application.OpenForms.OfType(Of Form)().Last(Function(f) f.GetType().Name = nombre)
    End Function

    Public Function Buscar(formulario As Form, nombre As String) As Control
        Return formulario.Controls.Find(nombre, True).Single()
    End Function

    Public Sub Pulsar(formulario As Form, boton As String)
        DirectCast(Buscar(formulario, boton), Button).PerformClick()
    End Sub

    Public Sub CerrarTodo()
        For Each abierta In Application.OpenForms.OfType(Of Form)().ToList()
            abierta.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Answers the next modal dialog as a user would, while the action that opens it runs: Mono's dialogs
    ''' are forms, found among the open forms. The answer gets the dialog; what it returns is returned.
    ''' </summary>
    Public Function Responder(Of T)(accion As Action, respuesta As Func(Of Form, T)) As T
        Dim resultado As T
        Dim respondido = False
        Dim antes = Application.OpenForms.OfType(Of Form)().ToList()
        Using reloj As New Timer With {.Interval = 200}
            AddHandler reloj.Tick, Sub()
                                       Dim dialogo = Application.OpenForms.OfType(Of Form)().FirstOrDefault(Function(f) Not antes.Contains(f) AndAlso f.Modal)
                                       If dialogo Is Nothing OrElse respondido Then Return
                                       respondido = True
                                       resultado = respuesta(dialogo)
                                   End Sub
            reloj.Start()
            accion()
        End Using
        Assert.True(respondido, "no dialog was shown")
        Return resultado
    End Function

    ''' <summary>Types the file name in the save dialog and presses Save, or presses Cancel when it is Nothing.</summary>
    Public Function Guardar(archivo As String) As Func(Of Form, Boolean)
        Return Function(dialogo)
                   Dim controles = Todos(dialogo)
                   If archivo IsNot Nothing Then controles.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = archivo
                   controles.OfType(Of Button)().First(Function(b) b.Text = If(archivo Is Nothing, "Cancel", "Save")).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Reads a message box (its caption and text) and presses OK.</summary>
    Public Function LeerMensaje(caja As Form) As String
        Dim texto = caja.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(caja)
        Todos(caja).OfType(Of Button)().First().PerformClick()
        Return caja.Text & ": " & texto
    End Function

    Private Function Todos(control As Control) As List(Of Control)
        Dim lista = control.Controls.OfType(Of Control)().ToList()
        Return lista.Concat(lista.SelectMany(Function(c) Todos(c))).ToList()
    End Function
End Module
