Imports System.Configuration
Imports System.Data
Imports System.IO
Imports Xunit

<Collection("Program")>
Public Class VmrClientTests

    <Fact>
    Public Sub RegisterThenGetInfoAndUpdateStatus()
        ' The Using block makes Dispose run on the Sample after the assertions, whether they pass
        ' or fail.
        Using sample As New Sample
            Dim service As New CoreSAS.VMR_Service.Service1
            service.Url = ConfigurationManager.AppSettings("VMR_Web_Service_URL")
            ' The returned id ties together the lookup, the status change and the stored row
            ' checked below.
            Dim id As Integer = service.RegisterNewApplication(101, "PA-2026-0009", 3, New DateTime(2026, 12, 9), "VMR0009")
            Dim info As DataRow = service.getinfo("VMR0009").Tables(0).Rows(0)
            Assert.Equal(id, info("ID_Application"))
            Assert.Equal(101, info("ID_Client"))
            service.UpdateStatus(id, 101, 2)

            Dim store As New DataSet
            store.ReadXml(Path.Combine(Sample.Folder, "data", "applications.xml"))
            ' Indexing the result with (0) throws if no row with the registered id was saved.
            Dim saved As DataRow = store.Tables("Application").Select("ID_Application = " & id)(0)
            ' ReadXml without a schema gives string columns, so numbers are compared as text, and
            ' a Status of "2" shows that UpdateStatus was persisted.
            Assert.Equal({"PA-2026-0009", "3", "VMR0009", "2"}, {saved("AppNo"), saved("PageCount"), saved("VMRBarcode"), saved("Status")})
            ' An unregistered barcode is expected to come back as a SOAP fault rather than an
            ' empty table.
            Assert.Throws(Of Web.Services.Protocols.SoapException)(Sub() service.getinfo("VMR9999"))
        End Using
    End Sub

End Class
