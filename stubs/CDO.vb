' Stand-in for the CDO mail objects CDO.Message and CDO.Configuration that frmActivate makes with
' CreateObject (there is no COM here; Mono's CreateObject makes the class of the program whose
' ProgId fits). The message goes out through System.Net.Mail to the SMTP server the setting
' Options\SmtpServer names ("host" or "host:port", default localhost:25, i.e. this machine),
' never to the server the configuration fields name; when the fields ask for authentication
' (smtpauthenticate 1), sendusername and sendpassword are the credentials.
Imports System.Net
Imports System.Net.Mail
Imports System.Runtime.InteropServices

Namespace CDO

    <ProgId("CDO.Configuration")>
    Public Class Configuration

        Public ReadOnly Property Fields As New Fields

        ' -1 (cdoDefaults) starts from the defaults: no fields set.
        Public Sub Load(ByVal LoadFrom As Integer)
            Fields.Clear()
        End Sub

    End Class

    Public Class Fields

        Private ReadOnly values As New Dictionary(Of String, Object)(StringComparer.OrdinalIgnoreCase)

        Default Public Property Item(ByVal name As String) As Object
            Get
                Dim value As Object = Nothing
                values.TryGetValue(name, value)
                Return value
            End Get
            Set(ByVal value As Object)
                values(name) = value
            End Set
        End Property

        ' The fields take effect as they are set; there is nothing more to commit.
        Public Sub Update()
        End Sub

        Friend Sub Clear()
            values.Clear()
        End Sub

    End Class

    <ProgId("CDO.Message")>
    Public Class Message

        Private ReadOnly attachments As New List(Of String)

        Public Property Configuration As Configuration
        Public Property [To] As String
        Public Property CC As String
        Public Property BCC As String
        Public Property From As String
        Public Property Subject As String
        Public Property TextBody As String

        Public Sub AddAttachment(ByVal URL As String)
            attachments.Add(URL)
        End Sub

        Public Sub Send()
            Const Schema As String = "http://schemas.microsoft.com/cdo/configuration/"
            Dim server() As String = Split(GetSetting(My.Application.Info.Title, "Options", "SmtpServer", "localhost:25"), ":")
            Using mail As New MailMessage()
                mail.From = New MailAddress(From)
                If [To] <> "" Then mail.To.Add([To].Replace(";", ","))
                If CC <> "" Then mail.CC.Add(CC.Replace(";", ","))
                If BCC <> "" Then mail.Bcc.Add(BCC.Replace(";", ","))
                mail.Subject = Subject
                mail.Body = TextBody
                For Each file As String In attachments
                    mail.Attachments.Add(New Attachment(file))
                Next
                Using client As New SmtpClient(server(0), If(server.Length > 1, CInt(server(1)), 25))
                    If Configuration IsNot Nothing AndAlso Val(Configuration.Fields(Schema & "smtpauthenticate")) = 1 Then
                        client.Credentials = New NetworkCredential(CStr(Configuration.Fields(Schema & "sendusername")), CStr(Configuration.Fields(Schema & "sendpassword")))
                    End If
                    client.Send(mail)
                End Using
            End Using
        End Sub

    End Class

End Namespace
