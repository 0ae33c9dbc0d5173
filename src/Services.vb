Imports System.ServiceProcess

''' <summary>
''' The services page: the machine's services with their state, read from the service manager
''' when the page is created. Where the service manager can't be read, the list says so.
''' </summary>
Public Class Services
    Inherits UserControl

    Friend WithEvents ListViewServices As ListView

    Public Sub New()
        ListViewServices = New ListView With {.Name = "ListViewServices", .Dock = DockStyle.Fill, .View = View.Details, .FullRowSelect = True, .BackColor = Color.DarkKhaki}
        ListViewServices.Columns.Add("Service", 200)
        ListViewServices.Columns.Add("Display Name", 200)
        ListViewServices.Columns.Add("Status", 90)
        Controls.Add(ListViewServices)
        LoadServices()
    End Sub

    Public Sub LoadServices()
        ListViewServices.BeginUpdate()
        ListViewServices.Items.Clear()
        Try
            For Each service As ServiceController In ServiceController.GetServices()
                ListViewServices.Items.Add(New ListViewItem(New String() {service.ServiceName, service.DisplayName, service.Status.ToString}))
            Next
        Catch ex As Exception
            ListViewServices.Items.Add(New ListViewItem(New String() {"Services unavailable", ex.Message, ""}))
        End Try
        ListViewServices.EndUpdate()
    End Sub
End Class
