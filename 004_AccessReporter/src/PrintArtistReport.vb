' Lists artists from a Jet database in a combo box when the form loads. On a button click it
' starts Access through COM, opens the same file, and opens report rptArtist with the chosen
' artist's id as its opening arguments.
Option Explicit On 
Option Strict On

Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Public Class PrintArtistReport
    Inherits System.Windows.Forms.Form

    ' The database, made from 17-06.sql beside the program.
    Private Const DatabaseFile As String = "17-06.mdb"

    Public Shared Sub Main()
        Application.Run(New PrintArtistReport())
    End Sub

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

        'Add any initialization after the InitializeComponent() call
        AddHandler cmdRunReport.Click, AddressOf cmdRunReport_Click
    End Sub

    Private Sub PrintArtistReport_Load(ByVal sender As Object, _
            ByVal e As EventArgs) Handles MyBase.Load

        Dim cnArt As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=" & DatabaseFile)
        Dim sql As String = "SELECT ArtistId, ArtistName FROM tblArtists " & _
            "ORDER BY ArtistName"
        Dim da As New OleDbDataAdapter(sql, cnArt)
        Dim dsArt As New DataSet

        ' Fill opens and closes the connection itself, so no explicit Open is needed.
        da.Fill(dsArt, "Artists")
        With Me.cboArtist
            .DataSource = dsArt.Tables("Artists").DefaultView
            .DisplayMember = "ArtistName"
            ' SelectedValue then yields the chosen row's ArtistId, which the click handler passes
            ' to the report.
            .ValueMember = "ArtistId"
        End With

    End Sub

    Private Sub cmdRunReport_Click(ByVal sender As Object, ByVal e As EventArgs)
        Dim acc As Access.Application = _
            CType(CreateObject("Access.Application"), Access.Application)
        ' The relative name is resolved against the current directory, matching the file the load
        ' step read.
        acc.OpenCurrentDatabase(IO.Path.GetFullPath(DatabaseFile))
        ' In preview, Access is shown and left open for the user. Normal view prints the report,
        ' after which Access is closed.
        If chkPreview.Checked Then
            acc.DoCmd.OpenReport("rptArtist", Access.AcView.acViewPreview, OpenArgs:=cboArtist.SelectedValue)
            acc.Visible = True
        Else
            acc.DoCmd.OpenReport("rptArtist", Access.AcView.acViewNormal, OpenArgs:=cboArtist.SelectedValue)
            acc.Quit()
        End If
    End Sub

End Class
