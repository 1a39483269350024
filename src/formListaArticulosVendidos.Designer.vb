<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formListaArticulosVendidos
    Inherits System.Windows.Forms.Form

    'Form overrides dispose to clean up the component list.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        Try
            If disposing AndAlso components IsNot Nothing Then
                components.Dispose()
            End If
        Finally
            MyBase.Dispose(disposing)
        End Try
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.  
    'Do not modify it using the code editor.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dsHistorial = New JalnoNex.dsHistorial()
        Me.MovArtPorFechaBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.MovArtPorFechaTableAdapter = New JalnoNex.dsHistorialTableAdapters.MovArtPorFechaTableAdapter()
        Me.btnPdf = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        CType(Me.dsHistorial, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.MovArtPorFechaBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.MovArtPorFechaBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "JalnoNex.impreListaArticulosVendidos.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 0
        '
        'dsHistorial
        '
        Me.dsHistorial.DataSetName = "dsHistorial"
        Me.dsHistorial.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'MovArtPorFechaBindingSource
        '
        Me.MovArtPorFechaBindingSource.DataMember = "MovArtPorFecha"
        Me.MovArtPorFechaBindingSource.DataSource = Me.dsHistorial
        '
        'MovArtPorFechaTableAdapter
        '
        Me.MovArtPorFechaTableAdapter.ClearBeforeFill = True
        '
        'btnPdf
        '
        Me.btnPdf.BackColor = System.Drawing.Color.DarkGray
        Me.btnPdf.BackgroundImage = My.Resources.Resources.pdf
        Me.btnPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Location = New System.Drawing.Point(27, 55)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(48, 48)
        Me.btnPdf.TabIndex = 125
        Me.btnPdf.UseVisualStyleBackColor = False
        '
        'btnImprimir
        '
        Me.btnImprimir.BackColor = System.Drawing.Color.DarkGray
        Me.btnImprimir.BackgroundImage = My.Resources.Resources.print
        Me.btnImprimir.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnImprimir.Location = New System.Drawing.Point(907, 55)
        Me.btnImprimir.Name = "btnImprimir"
        Me.btnImprimir.Size = New System.Drawing.Size(48, 48)
        Me.btnImprimir.TabIndex = 126
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'formListaArticulosVendidos
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnPdf)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formListaArticulosVendidos"
        Me.Text = "Lista Articulos por Fecha"
        CType(Me.dsHistorial, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.MovArtPorFechaBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents MovArtPorFechaBindingSource As BindingSource
    Friend WithEvents dsHistorial As dsHistorial
    Friend WithEvents MovArtPorFechaTableAdapter As dsHistorialTableAdapters.MovArtPorFechaTableAdapter
    Friend WithEvents btnPdf As Button
    Friend WithEvents btnImprimir As Button
End Class
