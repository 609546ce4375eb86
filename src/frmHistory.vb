' Shows the history of engine reports stored in a Jet database in the application folder. The
' constructor sets which buttons are visible from ffrmConnect state and then fills DataGridView1
' with one summary row per engine and boat. Clicking a summary row loads every report for that
' serial number into DataGridView2, newest first. Button1 opens the file path held in a detail
' row. The report and engine-history buttons open single-instance MDI children of ffrmMain,
' restoring their size and position from saved settings.
Imports System.Windows.Forms
Imports System.Data
Imports System.Data.OleDb
Public Class frmHistory

    ''' <summary>
    ''' If a report form is already open, it is brought forward and no second one is made. Otherwise
    ''' a new one is shown and sized from the registry settings, defaulting to 806 by 195 at the
    ''' top-left corner.
    ''' </summary>
    Private Sub ReportBtn_Click(sender As System.Object, e As System.EventArgs) Handles ReportBtn.Click
        Dim fr As frmReport, cform
        For Each cform In Application.OpenForms
            If cform.Name = "frmReport" Then
                cform.BringToFront()
                Return
            End If
        Next
        fr = New frmReport
        With fr
            fr.MdiParent = ffrmMain
            .Tag = "0"
            .Show()
            .BringToFront()
            .Focus()
            .Height = GetSetting(My.Application.Info.Title, "Settings", "ReportHeight", 195)

            .Width = GetSetting(My.Application.Info.Title, "Settings", "ReportWidth", 806)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "ReportHeight", 195)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "ReportWidth", 806)

            .Left = GetSetting(My.Application.Info.Title, "Settings", "ReportLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "ReportTop", 0)
        End With
    End Sub

    ''' <summary>
    ''' Uses the same single-instance pattern as ReportBtn_Click, but also focuses an already open
    ''' form. When nothing is saved, the size defaults to 771 by 336.
    ''' </summary>
    Private Sub EngHistory_Click(sender As System.Object, e As System.EventArgs) Handles EngHistory.Click
        Dim ngHistory As frmEngHistry, cform

        For Each cform In Application.OpenForms
            If cform.Name = "frmEngHistry" Then
                cform.BringToFront()
                cform.Focus()
                Return
            End If
        Next

        ngHistory = New frmEngHistry
        With ngHistory
            ngHistory.TopLevel = False
            ngHistory.MdiParent = ffrmMain
            .Show()
            .Tag = 0
            .BringToFront()
            .Focus()
            .Height = GetSetting(My.Application.Info.Title, "Settings", "EngHistryHeight", 336)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "EngHistryWidth", 771)
            .Height = GetSetting(My.Application.Info.Title, "Settings", "EngHistryHeight", 336)
            .Width = GetSetting(My.Application.Info.Title, "Settings", "EngHistryWidth", 771)
            .Left = GetSetting(My.Application.Info.Title, "Settings", "EngHistryLeft", 0)
            .Top = GetSetting(My.Application.Info.Title, "Settings", "EngHistryTop", 0)
        End With
    End Sub

    ''' <summary>
    ''' Sets button visibility first, then loads the summary grid.
    ''' </summary>
    Public Sub New()

        ' This call is required by the designer.
        InitializeComponent()

        ' Add any initialization after the InitializeComponent() call.

        If ffrmConnect.oFam Is Nothing = False And ffrmConnect.varCodeType Is Nothing = False Then
            ' EngHistory and CreateEDF appear only when oFam.EngHistory is true and varCodeType is
            ' nonzero.
            If ffrmConnect.oFam.EngHistory And ffrmConnect.varCodeType <> 0 Then
                EngHistory.Visible = True

                CreateEDF.Visible = True
            Else
                EngHistory.Visible = False
                CreateEDF.Visible = False
            End If
        Else
            ' When oFam or varCodeType is Nothing, ReportBtn is hidden as well.
            EngHistory.Visible = False
            ReportBtn.Visible = False
            CreateEDF.Visible = False
        End If

        ' Fill opens and closes this connection itself, so it is never opened explicitly here.
        Dim conc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                            "Data source=" & App_Path() & "PritaNia.mdb;" & _
                                            "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Try

            ' Create a new query string.
            Dim sqlcmd As String

            ' Grouping gives one row per owner, model, serial and boat combination, with
            ' Max(ReportDate) as its latest report. For example, three reports on one engine and
            ' boat collapse into one row showing the newest date. SerialNo is the third column, at
            ' index 2.
            sqlcmd = "select Distinct OwnerName, ModelNo, SerialNo, Max(ReportDate), BoatType, BoatLength, BoatMaterial " & _
            "from EngineIDReport " & _
            "Group by OwnerName, ModelNO, SerialNO, BoatType,BoatLength, BoatMaterial"

            ' Create a new data adapter based on the specified query.
            Dim dataAdapter As New OleDbDataAdapter(sqlcmd, conc)

            ' Create a new data table.
            Dim dataTable As New DataTable("engines")
            ' Use the DataAdapter to get the reed table in the
            ' DataTable instance.
            dataAdapter.Fill(dataTable)

            ' Bind the data to the DataGridView control.


            DataGridView1.DataSource = dataTable

        Catch ex As Exception
            ' On any failure the grid is left unbound and only a message is shown.
            MsgBox("Database Error.")
        End Try
    End Sub


    ''' <summary>
    ''' Bound to both CellClick and CellContentClick, so a click on cell content raises both events
    ''' and reloads the detail grid each time.
    ''' </summary>
    Private Sub DataGridView1_CellContentClick(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DataGridView1.CellClick, DataGridView1.CellContentClick
        ' Header clicks have RowIndex -1 and are ignored.
        If e.RowIndex < 0 Then Exit Sub

        Dim conc As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;" & _
                                "Data source=" & App_Path() & "PritaNia.mdb;" & _
                                "Jet OLEDB:Database Password=YOUR_DB_PASSWORD")
        Try

            ' Create a new query string.
            Dim sqlcmd As String

            ' Results are sorted newest first, so row 0 is the latest report.
            sqlcmd = "select * from EngineIDReport where SerialNo = ? order by ReportDate desc"

            ' Create a new data adapter based on the specified query.
            Dim dataAdapter As New OleDbDataAdapter(sqlcmd, conc)
            ' OleDb binds parameters by position to the question mark, not by name. The serial
            ' comes from summary column index 2, and a null cell becomes an empty string.
            dataAdapter.SelectCommand.Parameters.AddWithValue("@SerialNo", Convert.ToString(DataGridView1.Rows(e.RowIndex).Cells(2).Value))

            ' Create a new data table.
            Dim dataTable As New DataTable("engines")
            ' Use the DataAdapter to get the reed table in the
            ' DataTable instance.
            dataAdapter.Fill(dataTable)

            ' Bind the data to the DataGridView control.


            DataGridView2.DataSource = dataTable

        Catch ex As Exception
            MsgBox("Database Error.")
        End Try

    End Sub

    ''' <summary>
    ''' Column index 5 comes from the column order of EngineIDReport, because the detail query uses
    ''' select *.
    ''' </summary>
    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        If DataGridView2.SelectedRows.Count > 0 Then
            If DataGridView2.SelectedRows(0).Index <> -1 Then

                OpenWithSystem(DataGridView2.Rows(DataGridView2.SelectedRows(0).Index).Cells(5).Value)
            End If
        Else
            ' With no selection, the newest report is opened; with an empty grid, nothing happens.
            If DataGridView2.Rows.Count > 0 Then
                OpenWithSystem(DataGridView2.Rows(0).Cells(5).Value)
            End If
        End If

    End Sub

    Private Sub Button2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button2.Click
        ' Opens the Export folder under the application path.
        OpenWithSystem(App_Path() & "Export")
    End Sub

    Private Sub CreateEDF_Click(sender As System.Object, e As System.EventArgs) Handles CreateEDF.Click
        ' This button is shown only under the same condition as EngHistory in the constructor.
        Call Create_EDF()
    End Sub
End Class
