Option Explicit On 
Option Strict On

Imports System
Imports System.Data
Imports System.Data.OleDb

Partial Public Class PrintArtistReport
    Inherits System.Windows.Forms.Form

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

        Dim cnART As New OleDbConnection("Provider=Microsoft.Jet.OLEDB.4.0;Data Source=D:\Books\AccessCookBook2003\ch17\17-06.mdb")
        Dim sql As String = "SELECT ArtistId, ArtistName FROM tblArtists " & _
            "ORDER BY ArtistName"
        Dim da As New OleDbDataAdapter(sql, cnArt)
        Dim dsArt As New DataSet

        ' Fill opens and closes the connection itself, so no explicit Open or Close is needed
        ' here.
        da.Fill(dsArt, "Artists")
        With Me.cboArtist
            .DataSource = dsArt.Tables("Artists").DefaultView
            ' These names must match the columns selected above; the list shows ArtistName and
            ' SelectedValue returns ArtistId.
            .DisplayMember = "ArtistName"
            .ValueMember = "ArtistId"
        End With

    End Sub

End Class
