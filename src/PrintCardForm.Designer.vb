<Global.Microsoft.VisualBasic.CompilerServices.DesignerGenerated()> _
Partial Class PrintCardForm
    Inherits System.Windows.Forms.Form

    'Форма переопределяет dispose для очистки списка компонентов.
    <System.Diagnostics.DebuggerNonUserCode()> _
    Protected Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing AndAlso components IsNot Nothing Then
            components.Dispose()
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Является обязательной для конструктора форм Windows Forms
    Private components As System.ComponentModel.IContainer

    'Примечание: следующая процедура является обязательной для конструктора форм Windows Forms
    'Для ее изменения используйте конструктор форм Windows Form.  
    'Не изменяйте ее в редакторе исходного кода.
    <System.Diagnostics.DebuggerStepThrough()> _
    Private Sub InitializeComponent()
        Me.components = New System.ComponentModel.Container()
        Dim ReportDataSource1 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource2 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource3 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource4 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource5 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource6 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource7 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource8 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim ReportDataSource9 As Microsoft.Reporting.WinForms.ReportDataSource = New Microsoft.Reporting.WinForms.ReportDataSource()
        Dim resources As System.ComponentModel.ComponentResourceManager = New System.ComponentModel.ComponentResourceManager(GetType(PrintCardForm))
        Me.DataBuildingBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataApartmentBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataBarnBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataCommunicationBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataTransportBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataStuffBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataLotBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataLotPartBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.DataIntellectualPropertyItemBindingSource = New System.Windows.Forms.BindingSource(Me.components)
        Me.ReportViewer1 = New Microsoft.Reporting.WinForms.ReportViewer()
        CType(Me.DataBuildingBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataApartmentBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataBarnBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataCommunicationBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataTransportBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataStuffBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLotBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataLotPartBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        CType(Me.DataIntellectualPropertyItemBindingSource, System.ComponentModel.ISupportInitialize).BeginInit()
        Me.SuspendLayout()
        '
        'DataBuildingBindingSource
        '
        Me.DataBuildingBindingSource.DataMember = "DataBuilding"
        '
        'DataApartmentBindingSource
        '
        Me.DataApartmentBindingSource.DataMember = "DataApartment"
        '
        'DataBarnBindingSource
        '
        Me.DataBarnBindingSource.DataMember = "DataBarn"
        '
        'DataCommunicationBindingSource
        '
        Me.DataCommunicationBindingSource.DataMember = "DataCommunication"
        '
        'DataTransportBindingSource
        '
        Me.DataTransportBindingSource.DataMember = "DataTransport"
        '
        'DataStuffBindingSource
        '
        Me.DataStuffBindingSource.DataMember = "DataStuff"
        '
        'DataLotBindingSource
        '
        Me.DataLotBindingSource.DataMember = "DataLot"
        '
        'DataLotPartBindingSource
        '
        Me.DataLotPartBindingSource.DataMember = "DataLotPart"
        '
        'DataIntellectualPropertyItemBindingSource
        '
        Me.DataIntellectualPropertyItemBindingSource.DataMember = "DataIntellectualPropertyItem"
        '
        'ReportViewer1
        '
        Me.ReportViewer1.Dock = System.Windows.Forms.DockStyle.Fill
        ReportDataSource1.Name = "EstateCard_DataBuilding"
        ReportDataSource1.Value = Me.DataBuildingBindingSource
        ReportDataSource2.Name = "EstateCard_DataApartment"
        ReportDataSource2.Value = Me.DataApartmentBindingSource
        ReportDataSource3.Name = "EstateCard_DataBarn"
        ReportDataSource3.Value = Me.DataBarnBindingSource
        ReportDataSource4.Name = "EstateCard_DataCommunication"
        ReportDataSource4.Value = Me.DataCommunicationBindingSource
        ReportDataSource5.Name = "EstateCard_DataTransport"
        ReportDataSource5.Value = Me.DataTransportBindingSource
        ReportDataSource6.Name = "EstateCard_DataStuff"
        ReportDataSource6.Value = Me.DataStuffBindingSource
        ReportDataSource7.Name = "EstateCard_DataLot"
        ReportDataSource7.Value = Me.DataLotBindingSource
        ReportDataSource8.Name = "EstateCard_DataLotPart"
        ReportDataSource8.Value = Me.DataLotPartBindingSource
        ReportDataSource9.Name = "EstateCard_DataIntellectualPropertyItem"
        ReportDataSource9.Value = Me.DataIntellectualPropertyItemBindingSource
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource1)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource2)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource3)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource4)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource5)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource6)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource7)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource8)
        Me.ReportViewer1.LocalReport.DataSources.Add(ReportDataSource9)
        Me.ReportViewer1.LocalReport.ReportEmbeddedResource = "EstateCard.Report1.rdlc"
        Me.ReportViewer1.Location = New System.Drawing.Point(0, 0)
        Me.ReportViewer1.Name = "ReportViewer1"
        Me.ReportViewer1.ShowCredentialPrompts = False
        Me.ReportViewer1.ShowDocumentMapButton = False
        Me.ReportViewer1.ShowRefreshButton = False
        Me.ReportViewer1.Size = New System.Drawing.Size(564, 359)
        Me.ReportViewer1.TabIndex = 0
        '
        'PrintCardForm
        '
        Me.AutoScaleDimensions = New System.Drawing.SizeF(6.0!, 13.0!)
        Me.AutoScaleMode = System.Windows.Forms.AutoScaleMode.Font
        Me.BackColor = System.Drawing.Color.Beige
        Me.ClientSize = New System.Drawing.Size(564, 359)
        Me.Controls.Add(Me.ReportViewer1)
        Me.Icon = CType(resources.GetObject("$this.Icon"), System.Drawing.Icon)
        Me.Name = "PrintCardForm"
        Me.ShowInTaskbar = False
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "Печать карты"
        Me.WindowState = System.Windows.Forms.FormWindowState.Maximized
        CType(Me.DataBuildingBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataApartmentBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataBarnBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataCommunicationBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataTransportBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataStuffBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLotBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataLotPartBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        CType(Me.DataIntellectualPropertyItemBindingSource, System.ComponentModel.ISupportInitialize).EndInit()
        Me.ResumeLayout(False)

    End Sub
    Friend WithEvents DataBuildingBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataApartmentBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataBarnBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataCommunicationBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataTransportBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataStuffBindingSource As System.Windows.Forms.BindingSource
    Private WithEvents ReportViewer1 As Microsoft.Reporting.WinForms.ReportViewer
    Friend WithEvents DataIntellectualPropertyItemBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataLotBindingSource As System.Windows.Forms.BindingSource
    Friend WithEvents DataLotPartBindingSource As System.Windows.Forms.BindingSource
End Class
