' Builds and shows a printable estate card. When the form loads, it points an embedded report
' viewer at a local report definition. It passes organisation details and category totals read
' from MainForm as report parameters, and binds one data source per property category.
' DataBuilding is a plain string-only record type for a building row.
Imports Microsoft.Reporting.WinForms
Public Class PrintCardForm
    ''' <summary>
    ''' Everything happens once on Load. Parameters must be set before the data sources and
    ''' RefreshReport, and every value is read from MainForm at that moment, so later edits there
    ''' only show if the form is loaded again.
    ''' </summary>
    Private Sub Form12_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Parameters are collected first and then passed in one SetParameters call rather than set
        ' one by one.
        Dim rp As New List(Of ReportParameter)()

        ' Local mode renders from the .rdlc file on disk instead of a report server, so ReportPath
        ' must point to an existing file.
        ReportViewer1.ProcessingMode = ProcessingMode.Local
        ' The path is built by plain concatenation, so aPath is expected to have no trailing
        ' backslash; with one, the result has a double separator.
        ReportViewer1.LocalReport.ReportPath = MainForm.aPath + "\Report1.rdlc"

        ' Each name here must match a parameter declared in Report1.rdlc, otherwise SetParameters
        ' fails for the whole list.
        rp.Add(New ReportParameter("OrgName", MainForm.MaskedTextBox4.Text))
        rp.Add(New ReportParameter("INN", MainForm.mtbInn.Text))
        rp.Add(New ReportParameter("KPP", MainForm.mtbKpp.Text))
        rp.Add(New ReportParameter("RegNo", MainForm.mtbOgrn.Text))
        ' The picker's displayed Text is passed, so the date appears in whatever format the
        ' control shows, not as a date value.
        rp.Add(New ReportParameter("Date", MainForm.DateTimePicker1.Text))
        rp.Add(New ReportParameter("OrgAddress", MainForm.GetAddress("Org", "")))
        rp.Add(New ReportParameter("FIOruk", MainForm.TextBoxEmployeeDirector.Text))
        ' Combines two fields into one parameter with a fixed label. If the phone box is empty,
        ' the label and empty brackets still appear.
        rp.Add(New ReportParameter("FIOsost", MainForm.mtbExecutorName.Text + " (т./ф.:" + MainForm.mtbExecutorPhone.Text + ")"))
        rp.Add(New ReportParameter("FIObuh", MainForm.TextBoxEmloyeeSubDirector.Text))
        ' ReportParameter values here are strings, so each numeric total is turned into text with
        ' CStr, which follows the current culture's number format.
        rp.Add(New ReportParameter("TotalBalanceCostBuild", CStr(MainForm.TotalCostBuild)))
        rp.Add(New ReportParameter("TotalAreaBuild", CStr(MainForm.TotalAreaBuild)))
        rp.Add(New ReportParameter("TotalBalanceCostApart", CStr(MainForm.TotalCostApart)))
        rp.Add(New ReportParameter("TotalAreaApart", CStr(MainForm.TotalAreaApart)))
        rp.Add(New ReportParameter("TotalBalanceCostBarn", CStr(MainForm.TotalCostBarn)))
        rp.Add(New ReportParameter("TotalAreaBarn", CStr(MainForm.TotalAreaBarn)))
        rp.Add(New ReportParameter("TotalBalanceCostComm", CStr(MainForm.TotalCostComm)))
        rp.Add(New ReportParameter("TotalAreaComm", CStr(MainForm.TotalAreaComm)))
        rp.Add(New ReportParameter("TotalBalanceCostStuff", CStr(MainForm.TotalCostStuff)))
        rp.Add(New ReportParameter("TotalAreaStuff", CStr(MainForm.TotalAreaStuff)))
        rp.Add(New ReportParameter("TotalBalanceCostTrans", CStr(MainForm.TotalCostTrans)))
        rp.Add(New ReportParameter("TotalAreaTrans", CStr(MainForm.TotalAreaTrans)))
        rp.Add(New ReportParameter("TotalBalanceCostUnderConstruction", CStr(MainForm.TotalCostUnderConstruction)))
        rp.Add(New ReportParameter("TotalBalanceCostIntellectualPropertyItem", CStr(MainForm.TotalCostIntellectualPropertyItem)))
        rp.Add(New ReportParameter("TotalPowerUnderConstruction", CStr(MainForm.TotalPowerUnderConstruction)))
        rp.Add(New ReportParameter("TotalBalanceCostLot", CStr(MainForm.TotalCostLot)))
        rp.Add(New ReportParameter("TotalAreaLot", CStr(MainForm.TotalAreaLot)))
        rp.Add(New ReportParameter("TotalBalanceCostLotPart", CStr(MainForm.TotalCostLotPart)))
        rp.Add(New ReportParameter("TotalAreaLotPart", CStr(MainForm.TotalAreaLotPart)))
        rp.Add(New ReportParameter("TotalBalanceCostMotorRoad", CStr(MainForm.TotalBalanceCostMotorRoad)))
        rp.Add(New ReportParameter("TotalDepreciatedCostMotorRoad", CStr(MainForm.TotalDepreciatedCostMotorRoad)))
        rp.Add(New ReportParameter("TotalTotalLengthMotorRoad", CStr(MainForm.TotalTotalLengthMotorRoad)))
        rp.Add(New ReportParameter("TotalBalanceCost", CStr(MainForm.TotalCost)))
        ' Passed as text too, so any visibility expression in the report must compare against the
        ' string form of this value.
        rp.Add(New ReportParameter("ShowMoveColumnInReport", CStr(MainForm.ShowMoveColumnInReport)))

        ' Applied before any data source is added.
        ReportViewer1.LocalReport.SetParameters(rp)
        ' A new FillGet supplies one collection per category. Its Get methods run in the order of
        ' the Add calls below.
        Dim k As New MainForm.FillGet
        ' Clearing first prevents duplicate data source names if the viewer already holds sources
        ' from an earlier load.
        ReportViewer1.LocalReport.DataSources.Clear()
        ' The first argument must equal a dataset name in the report definition. A dataset with no
        ' matching source makes rendering fail.
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataBuilding", k.GetBuilding))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataApartment", k.GetApartment))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataBarn", k.GetBarn))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataCommunication", k.GetCommunication))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataTransport", k.GetTransport))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataStuff", k.GetStuff))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataUnderConstruction", k.GetUnderConstruction))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataLot", k.GetLot))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataLotPart", k.GetLotPart))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataIntellectualPropertyItem", k.GetIntellectualPropertyItem))
        ReportViewer1.LocalReport.DataSources.Add(New ReportDataSource("EstateCard_DataMotorRoad", k.GetMotorRoad))
        ' Renders the report only after both parameters and data sources are in place.
        ReportViewer1.RefreshReport()
    End Sub
End Class
''' <summary>
''' Plain holder for one building row. When a list of these is used as a report data source, report
''' fields bind by the public property names, so renaming a property breaks the field in the report.
''' Every value is a string, so numbers and dates arrive already formatted.
''' </summary>
Public Class DataBuilding
    ''' <summary>
    ''' Backing field names are not visible to the report; only the property names matter.
    ''' </summary>
    Private fill_OID As String
    Private fill_Name As String
    Private fill_RegisterNo As String
    Private fill_BuildYear As String
    Private fill_InventaryNo As String
    Private fill_Address As String
    Private fill_Area As String
    Private fill_BalanceCost As String
    Private fill_RemCost As String
    Private fill_Date As String
    Private fill_Move As String
    Public Property Move() As String
        Get
            Return fill_Move
        End Get
        Set(ByVal value As String)
            fill_Move = value
        End Set
    End Property
    Public Property Name() As String
        Get
            Return fill_Name
        End Get
        Set(ByVal value As String)
            fill_Name = value
        End Set
    End Property
    Public Property RegisterNo() As String
        Get
            Return fill_RegisterNo
        End Get
        Set(ByVal value As String)
            fill_RegisterNo = value
        End Set
    End Property
    Public Property BuildYear() As String
        Get
            Return fill_BuildYear
        End Get
        Set(ByVal value As String)
            fill_BuildYear = value
        End Set
    End Property
    Public Property InventaryNo() As String
        Get
            Return fill_InventaryNo
        End Get
        Set(ByVal value As String)
            fill_InventaryNo = value
        End Set
    End Property
    Public Property OID() As String
        Get
            Return fill_OID
        End Get
        Set(ByVal value As String)
            fill_OID = value
        End Set
    End Property
    Public Property Address() As String
        Get
            Return fill_Address
        End Get
        Set(ByVal value As String)
            fill_Address = value
        End Set
    End Property
    Public Property Area() As String
        Get
            Return fill_Area
        End Get
        Set(ByVal value As String)
            fill_Area = value
        End Set
    End Property
    Public Property BalanceCost() As String
        Get
            Return fill_BalanceCost
        End Get
        Set(ByVal value As String)
            fill_BalanceCost = value
        End Set
    End Property
    Public Property RemCost() As String
        Get
            Return fill_RemCost
        End Get
        Set(ByVal value As String)
            fill_RemCost = value
        End Set
    End Property
    ''' <summary>
    ''' Exposed as aDate while stored in fill_Date. A report field must use the name aDate.
    ''' </summary>
    Public Property aDate() As String
        Get
            Return fill_Date
        End Get
        Set(ByVal value As String)
            fill_Date = value
        End Set
    End Property
End Class
