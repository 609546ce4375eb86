Imports System.IO
Imports System.Windows.Forms
Imports PritaNia

Public Class FilesTests
    <Fact>
    Public Sub Scratch_EmmReport()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                       If f.Name = "frmReport" Then f.Tag = "1" : f.Close()
                   Next
                   Dim r As New frmReport
                   Dim target = IO.Path.Combine(IO.Path.GetTempPath, "files-emm.pdf")
                   If File.Exists(target) Then File.Delete(target)
                   Dim form = GetType(CommonDialog).GetField("form", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(App.Main.dlgSave)
                   Dim h As EventHandler = Sub(s, e)
                                               Dim box = CType(GetType(FileDialog).GetField("fileNameComboBox", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(App.Main.dlgSave), ComboBox)
                                               box.Text = target
                                               CType(GetType(FileDialog).GetField("openSaveButton", Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).GetValue(App.Main.dlgSave), Button).PerformClick()
                                           End Sub
                   AddHandler CType(form, Form).Shown, h
                   Try
                       r.CreateReport()
                   Catch ex As Exception
                       Console.WriteLine("REPORT EXC " & ex.ToString)
                   End Try
                   RemoveHandler CType(form, Form).Shown, h
                   Console.WriteLine("DIALOGS " & String.Join(" // ", Ui.Dialogs))
                   Console.WriteLine("PDF " & File.Exists(target))
               End Sub)
    End Sub
End Class
