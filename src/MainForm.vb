' The start of the module: reads the connection from the config file and shows the main menu of the top-level forms.
Public Class MainForm
    Inherits Form

    ''' <summary>
    ''' Maps each top-level menu caption to the form types listed under it. The order of the pairs
    ''' and of the types in each array sets the order of the menus and their items.
    ''' </summary>
    Public Shared ReadOnly Menus As New Dictionary(Of String, Type()) From {
        {"Work Orders", {GetType(WorkOrderCari), GetType(SWORequest), GetType(WORequest)}},
        {"Standard Jobs", {GetType(StandartJob)}},
        {"Maintenance Schedules", {GetType(MST), GetType(Jobs), GetType(CreateOperatingStatistic), GetType(OperatingStatisticProfile)}},
        {"Equipment", {GetType(PlantNumber), GetType(PlantCode), GetType(JobCode), GetType(EQProductiveUnit), GetType(EQSet1),
                       GetType(EGILevel1), GetType(APLLevel1), GetType(Risk), GetType(WorkGroup), GetType(SEQRegister), GetType(SRev)}},
        {"Purchasing", {GetType(ItemMaster), GetType(VendorMaster), GetType(PurchaseOrder), GetType(PurchaseOrderView),
                        GetType(VerifyPO), GetType(ClosePurchaseOrder), GetType(PurchaseReceipt)}},
        {"Requisitions", {GetType(BonPermintaan), GetType(AppBon), GetType(CustomReport)}}}

    <STAThread>
    Public Shared Sub Main()
        ' Fails at startup unless the config file has a connection string named modulMaintenance.
        Dim cs = Configuration.ConfigurationManager.ConnectionStrings("modulMaintenance").ConnectionString
        MyApp.Shared.GlobalConfig.KoneksiString = cs
        ' Only the Username part of the connection string is kept as nama_user. Forms compare it
        ' with "postgres" to skip their s_ja permission checks.
        MyApp.Shared.GlobalConfig.nama_user = New Npgsql.NpgsqlConnectionStringBuilder(cs).Username
        Application.EnableVisualStyles()
        Application.Run(New MainForm)
    End Sub

    Public Sub New()
        Text = "modulMaintenance"
        Size = New Size(800, 500)
        Dim strip As New MenuStrip
        ' Each dictionary entry becomes one top menu. Each type in it becomes an item captioned
        ' with the type's name.
        For Each m In Menus
            Dim top As New ToolStripMenuItem(m.Key)
            For Each t In m.Value
                ' Every click creates and shows a new modeless instance, so the same form can be
                ' open more than once.
                top.DropDownItems.Add(t.Name, Nothing, Sub() CType(Activator.CreateInstance(t), Form).Show())
            Next
            strip.Items.Add(top)
        Next
        Controls.Add(strip)
        MainMenuStrip = strip
    End Sub
End Class
