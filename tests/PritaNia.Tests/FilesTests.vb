Imports System.IO
Imports System.Windows.Forms
Imports PritaNia

Public Class FilesTests
    Private Shared Function Field(Of T)(owner As Object, name As String, Optional type As Type = Nothing) As T
        Return CType((If(type, owner.GetType)).GetField(name, Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(owner), T)
    End Function

    ' Runs action while the file dialog answers with path, as a user typing it and pressing the button.
    Private Shared Sub Choosing(dialog As FileDialog, path As String, action As Action)
        Dim form = Field(Of Form)(dialog, "form", GetType(CommonDialog))
        Dim answer As EventHandler = Sub(s, e)
                                         Field(Of ComboBox)(dialog, "fileNameComboBox", GetType(FileDialog)).Text = path
                                         Field(Of Button)(dialog, "openSaveButton", GetType(FileDialog)).PerformClick()
                                     End Sub
        AddHandler form.Activated, answer
        Try
            action()
        Finally
            RemoveHandler form.Activated, answer
        End Try
    End Sub

    <Fact>
    Public Sub Scratch_Reports()
        Ui.Run(Sub()
                   For Each dev In {App.EMM, App.ControlHead, App.MCM}
                       App.OpenSession(dev)
                       For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                           If f.Name = "frmReport" Then f.Tag = "1" : f.Close()
                       Next
                       Dim r As New frmReport
                       Dim target = "/tmp/files-" & dev & ".pdf"
                       If File.Exists(target) Then File.Delete(target)
                       Try
                           Choosing(App.Main.dlgSave, target, Sub() r.CreateReport())
                       Catch ex As Exception
                           Console.WriteLine("REPORT EXC " & ex.ToString)
                       End Try
                       Console.WriteLine("DIALOGS " & String.Join(" // ", Ui.Dialogs))
                       Console.WriteLine("PDF " & dev & " " & File.Exists(target))
                   Next
               End Sub)
    End Sub
End Class
