' Stand-in for the update web service (ServiceReference1, a WCF client of a server not to be had here).
' It offers the newest update package found in a local folder named by the setting
' Options\UpdateFolder (default: the Updates folder beside the program). A package is a file whose
' name, less its extension, is a version number, e.g. "2.0.0.0.exe".
Imports System.IO
Imports System.ServiceModel.Description

Namespace ServiceReference1

    Public Class Service1Client
        Public Property Endpoint As New ServiceEndpoint(New ContractDescription("IService1"))

        Private Function Packages() As List(Of KeyValuePair(Of Version, String))
            Dim found As New List(Of KeyValuePair(Of Version, String))
            Dim folder As String = GetSetting(My.Application.Info.Title, "Options", "UpdateFolder", IO.Path.Combine(App_Path(), "Updates"))
            If Not Directory.Exists(folder) Then Return found
            For Each file As String In Directory.GetFiles(folder)
                Dim v As Version = Nothing
                If Version.TryParse(IO.Path.GetFileNameWithoutExtension(file), v) Then found.Add(New KeyValuePair(Of Version, String)(v, file))
            Next
            found.Sort(Function(a, b) b.Key.CompareTo(a.Key))
            Return found
        End Function

        ' Returns {version, file name, file size} of the newest package, or empty strings where none is newer.
        Public Function CheckUpdate(programID As Guid, dealer As String) As String()
            Dim newest = Packages()
            If newest.Count = 0 OrElse newest(0).Key <= My.Application.Info.Version Then Return New String() {"", "", ""}
            Return New String() {newest(0).Key.ToString, IO.Path.GetFileName(newest(0).Value), CStr(New FileInfo(newest(0).Value).Length)}
        End Function

        Public Function DownloadUpdate(programID As Guid, version As String) As Stream
            For Each package In Packages()
                If package.Key.ToString = version Then Return File.OpenRead(package.Value)
            Next
            Throw New FileNotFoundException("No update package", version)
        End Function
    End Class

End Namespace
