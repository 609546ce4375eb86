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
                                         If form.Visible Then form.BeginInvoke(Sub()
                                                                                   Field(Of ComboBox)(dialog, "fileNameComboBox", GetType(FileDialog)).Text = path
                                                                                   Field(Of Button)(dialog, "openSaveButton", GetType(FileDialog)).PerformClick()
                                                                               End Sub)
                                     End Sub
        AddHandler form.VisibleChanged, answer
        Try
            action()
        Finally
            RemoveHandler form.VisibleChanged, answer
        End Try
    End Sub

    ' An .ect file as modECTupdate reads it: 16-byte header records (horsepower, model suffix,
    ' software part number, PCNs ending in 0), then the program as S-records, all DES-enciphered.
    Private Shared Function MakeEct(path As String, hp As Integer, suffix As String, pn As String, pcn As Integer) As String
        Dim plain As New List(Of Byte)
        Dim record = Sub(b As IEnumerable(Of Byte)) plain.AddRange(b.Concat(Enumerable.Repeat(CByte(&HFF), 16)).Take(16))
        record({CByte(hp \ 256), CByte(hp Mod 256)})
        record(Text.Encoding.ASCII.GetBytes(suffix))
        record(Text.Encoding.ASCII.GetBytes(pn))
        record(BitConverter.GetBytes(pcn).Reverse().Concat(New Byte(11) {}))
        Dim line = "S21478000001080F161D242B323940474E555C636A1B" & vbCrLf
        While plain.Count < 52000
            plain.AddRange(Text.Encoding.ASCII.GetBytes(line))
        End While
        While plain.Count Mod 8 <> 0
            plain.Add(32)
        End While
        Dim key(7) As Byte, schedule(1, 15) As Long, block(7) As Byte
        DESKey(schedule, key, DESSupport.ENCRYPT)
        Using f = File.Create(path)
            For i = 0 To plain.Count - 1 Step 8
                plain.CopyTo(i, block, 0, 8)
                DESEncrypt(schedule, block)
                f.Write(block, 0, 8)
            Next
        End Using
        Return path
    End Function

    ' Runs action while the message boxes it shows are answered in turn with answers, as a user
    ' does; the texts of the boxes are returned.
    Private Shared Function Answering(answers As DialogResult(), action As Action) As List(Of String)
        Dim seen As New List(Of String)
        Dim answer As EventHandler = Sub(s, e)
                                         For Each f As Form In Application.OpenForms.Cast(Of Form).ToList
                                             If f.Modal AndAlso Not f.GetType.Name.Contains("FileDialog") AndAlso seen.Count < answers.Length Then
                                                 Dim text = f.GetType.GetFields(Reflection.BindingFlags.Instance Or Reflection.BindingFlags.NonPublic).Where(Function(x) x.FieldType Is GetType(String) AndAlso x.Name.Contains("text")).Select(Function(x) CStr(x.GetValue(f))).FirstOrDefault
                                                 seen.Add(text)
                                                 f.DialogResult = answers(seen.Count - 1)
                                             End If
                                         Next
                                     End Sub
        AddHandler Application.Idle, answer
        Try
            action()
        Finally
            RemoveHandler Application.Idle, answer
        End Try
        Return seen
    End Function

    <Fact>
    Public Sub Scratch_Transfer()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   App.Main.code.PerformClick()
                   Dim soft = Module1.ffrmLdSoft
                   Dim pick As New Timer With {.Interval = 100}
                   AddHandler pick.Tick, Sub()
                                             If App.Connect.TreeDevices.SelectedNode Is Nothing AndAlso App.Connect.TreeDevices.Nodes.Count = 3 Then
                                                 pick.Stop()
                                                 App.OpenSession(App.EMM)
                                             End If
                                         End Sub
                   Dim seen As List(Of String) = Nothing
                   pick.Start()
                   Try
                       seen = Answering({DialogResult.OK, DialogResult.OK, DialogResult.OK, DialogResult.OK}, Sub()
                                                                                                                      soft.CmdBurn_3.PerformClick()
                                                                                                                  End Sub)
                   Catch ex As Exception
                       Console.WriteLine("XFER EXC " & ex.ToString)
                   End Try
                   Console.WriteLine("XFER SEEN " & String.Join(" // ", seen))
                   Console.WriteLine("XFER DIALOGS " & String.Join(" // ", Ui.Dialogs))
                   Console.WriteLine("XFER status " & App.Main.sbStatusBar.Items(0).Text)
               End Sub)
    End Sub

    <Fact>
    Public Sub Scratch_UpdateEmm()
        Ui.Run(Sub()
                   App.OpenSession(App.EMM)
                   Console.WriteLine("ECT rxMT " & modCode.g_blnRxBufferMT & " softver [" & New cIdentity().Soft_Ver & "] rev " & New cIdentity().Soft_Rev & " hp " & App.Connect.oFam.HP & " suf " & App.Connect.oFam.Mod_suffix & " cal " & New cIdentity().Cal_Map)
                   App.Main.code.PerformClick()
                   Dim soft = Module1.ffrmLdSoft
                   Console.WriteLine("ECT visible buttons " & String.Join(",", soft.CmdBurn.Where(Function(b) b IsNot Nothing AndAlso b.Visible).Select(Function(b) b.Name)) & " prep " & soft.BtnPrepEMM.Visible)
                   Dim ect = MakeEct("/tmp/files-fw/update.ect", 250, "INB", "5041200", 17)
                   Try
                       Choosing(App.Main.dlgOpen, ect, Sub() soft.CmdBurn_2.PerformClick())
                   Catch ex As Exception
                       Console.WriteLine("ECT EXC " & ex.ToString)
                   End Try
                   Console.WriteLine("ECT DIALOGS " & String.Join(" // ", Ui.Dialogs))
                   Console.WriteLine("ECT status " & App.Main.sbStatusBar.Items(0).Text & " rxMT " & modCode.g_blnRxBufferMT & " files " & String.Join(",", Directory.GetFiles("/tmp/files-fw")))
               End Sub)
    End Sub

    <Fact>
    Public Sub Scratch_ChLoad()
        Ui.Run(Sub()
                   App.OpenSession(App.ControlHead)
                   App.Main.code.PerformClick()
                   Dim soft = Module1.ffrmLdSoft
                   Console.WriteLine("LDSOFT visible buttons " & String.Join(",", soft.CmdBurn.Where(Function(b) b IsNot Nothing AndAlso b.Visible).Select(Function(b) b.Name)))
                   Try
                       Choosing(App.Main.dlgOpen, "/tmp/files-fw/500851 v2.15.s19", Sub() soft.CmdBurn_0.PerformClick())
                   Catch ex As Exception
                       Console.WriteLine("CHLOAD EXC " & ex.ToString)
                   End Try
                   Console.WriteLine("CHLOAD DIALOGS " & String.Join(" // ", Ui.Dialogs))
                   Console.WriteLine("CHLOAD status " & App.Main.sbStatusBar.Items(0).Text & " rxMT " & modCode.g_blnRxBufferMT)
               End Sub)
    End Sub

    <Fact>
    Public Sub Scratch_ReportsX()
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
