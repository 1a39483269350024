<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class formListaCtaCteArticulos2
    Inherits System.Windows.Forms.Form

    'Form reemplaza a Dispose para limpiar la lista de componentes.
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

    'Requerido por el Diseñador de Windows Forms
    Private components As System.ComponentModel.IContainer

    'NOTA: el Diseñador de Windows Forms necesita el siguiente procedimiento
    'Se puede modificar usando el Diseñador de Windows Forms.  
    'No lo modifique con el editor de código.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Me.btnPdf = New System.Windows.Forms.Button()
        Me.btnImprimir = New System.Windows.Forms.Button()
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        Me.dsCtasCtes = New JalnoNex.dsCtasCtes()
        Me.Articulos2BindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.Articulos2TableAdapter = New JalnoNex.dsCtasCtesTableAdapters.Articulos2TableAdapter()
        CType(Me.dsCtasCtes, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.Articulos2BindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'btnPdf
        '
        Me.btnPdf.BackColor = System.Drawing.Color.DarkGray
        Me.btnPdf.BackgroundImage = My.Resources.Resources.pdf
        Me.btnPdf.Font = New System.Drawing.Font("Microsoft Sans Serif", 14.25!, System.Drawing.FontStyle.Bold, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        Me.btnPdf.Location = New System.Drawing.Point(27, 55)
        Me.btnPdf.Name = "btnPdf"
        Me.btnPdf.Size = New System.Drawing.Size(48, 48)
        Me.btnPdf.TabIndex = 127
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
        Me.btnImprimir.TabIndex = 128
        Me.btnImprimir.UseVisualStyleBackColor = False
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "DataSet1"
        ReportDataSource1.Value = Me.Articulos2BindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "JalnoNex.impreListaCtaCteArticulos2.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ServerReport.BearerToken = Nothing
        Me.ReportViewer1.Size = New System.Drawing.Size(984, 749)
        Me.ReportViewer1.TabIndex = 129
        '
        'dsCtasCtes
        '
        Me.dsCtasCtes.DataSetName = "dsCtasCtes"
        Me.dsCtasCtes.SchemaSerializationMode = System.Data.SchemaSerializationMode.IncludeSchema
        '
        'Articulos2BindingSource
        '
        Me.Articulos2BindingSource.DataMember = "Articulos2"
        Me.Articulos2BindingSource.DataSource = Me.dsCtasCtes
        '
        'Articulos2TableAdapter
        '
        Me.Articulos2TableAdapter.ClearBeforeFill = True
        '
        'formListaCtaCteArticulos2
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.ClientSize = New System.Drawing.Size(984, 749)
        Me.Controls.Add(Me.btnImprimir)
        Me.Controls.Add(Me.btnPdf)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Name = "formListaCtaCteArticulos2"
        Me.Text = "Listado Cta Cte Trabajos"
        CType(Me.dsCtasCtes, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.Articulos2BindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub

    Friend WithEvents btnPdf As Button
    Friend WithEvents btnImprimir As Button
    Friend WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents Articulos2BindingSource As BindingSource
    Friend WithEvents dsCtasCtes As dsCtasCtes
    Friend WithEvents Articulos2TableAdapter As dsCtasCtesTableAdapters.Articulos2TableAdapter
End Class
