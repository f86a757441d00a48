Option Explicit On 
Option Strict On

Partial Public Class PrintArtistReport
    Inherits System.Windows.Forms.Form

#Region " Windows Form Designer generated code "

    'Form overrides dispose to clean up the component list.
    Protected Overloads Overrides Sub Dispose(ByVal disposing As Boolean)
        If disposing Then
            If Not (components) Is Nothing Then
                components.Dispose()
            End If
        End If
        MyBase.Dispose(disposing)
    End Sub

    'Required by the Windows Form Designer
    Private components As System.ComponentModel.IContainer

    Friend WithEvents cboArtist As System.Windows.Forms.ComboBox
    Friend WithEvents cmdRunReport As System.Windows.Forms.Button
    Friend WithEvents lblArtist As System.Windows.Forms.Label
    Friend WithEvents chkPreview As System.Windows.Forms.CheckBox

    'NOTE: The following procedure is required by the Windows Form Designer
    'It can be modified using the Windows Form Designer.
    'Do not modify it using the code editor.
    Private Sub InitializeComponent()
        Me.cboArtist = New System.Windows.Forms.ComboBox
        Me.lblArtist = New System.Windows.Forms.Label
        Me.cmdRunReport = New System.Windows.Forms.Button
        Me.chkPreview = New System.Windows.Forms.CheckBox
        Me.SuspendLayout()
        '
        'cboArtist
        '
        Me.cboArtist.Location = New System.Drawing.Point(72, 32)
        Me.cboArtist.Name = "cboArtist"
        Me.cboArtist.Size = New System.Drawing.Size(128, 21)
        Me.cboArtist.TabIndex = 0
        '
        'lblArtist
        '
        Me.lblArtist.Location = New System.Drawing.Point(24, 32)
        Me.lblArtist.Name = "lblArtist"
        Me.lblArtist.Size = New System.Drawing.Size(48, 24)
        Me.lblArtist.TabIndex = 1
        Me.lblArtist.Text = "Artist:"
        '
        'cmdRunReport
        '
        Me.cmdRunReport.Location = New System.Drawing.Point(72, 96)
        Me.cmdRunReport.Name = "cmdRunReport"
        Me.cmdRunReport.Size = New System.Drawing.Size(128, 32)
        Me.cmdRunReport.TabIndex = 2
        Me.cmdRunReport.Text = "Run Report"
        '
        'chkPreview
        '
        Me.chkPreview.Checked = True
        Me.chkPreview.CheckState = System.Windows.Forms.CheckState.Checked
        Me.chkPreview.Location = New System.Drawing.Point(24, 56)
        Me.chkPreview.Name = "chkPreview"
        Me.chkPreview.Size = New System.Drawing.Size(176, 24)
        Me.chkPreview.TabIndex = 3
        Me.chkPreview.Text = "Preview report before printing"
        '
        'PrintArtistReport
        '
        Me.AutoScaleBaseSize = New System.Drawing.Size(5, 13)
        Me.ClientSize = New System.Drawing.Size(216, 141)
        Me.Controls.Add(Me.chkPreview)
        Me.Controls.Add(Me.cmdRunReport)
        Me.Controls.Add(Me.lblArtist)
        Me.Controls.Add(Me.cboArtist)
        Me.Name = "PrintArtistReport"
        Me.Text = "PrintArtistReport"
        Me.ResumeLayout(False)

    End Sub

#End Region

End Class
