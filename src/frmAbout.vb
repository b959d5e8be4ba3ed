'About window, opened from Help > About.
Public Class frmAbout
    Inherits System.Windows.Forms.Form

    Public Sub New()
        MyBase.New()

        'This call is required by the Windows Form Designer.
        InitializeComponent()

    End Sub

    ''' <summary>
    ''' The label shows the program name and, on a second line, the running assembly's version;
    ''' Friend access lets the tests read it.
    ''' </summary>
    Friend WithEvents lblName As System.Windows.Forms.Label
    Friend WithEvents btnOK As System.Windows.Forms.Button
    <System.Diagnostics.DebuggerStepThrough()> Private Sub InitializeComponent()
        Me.lblName = New System.Windows.Forms.Label()
        Me.btnOK = New System.Windows.Forms.Button()
        Me.SuspendLayout()
        '
        'lblName
        '
        Me.lblName.Location = New System.Drawing.Point(12, 12)
        Me.lblName.Name = "lblName"
        Me.lblName.Size = New System.Drawing.Size(260, 40)
        Me.lblName.Text = "Search Duplicate Files" & vbCrLf & "Version " & GetType(frmAbout).Assembly.GetName().Version.ToString()
        '
        'btnOK
        '
        Me.btnOK.Location = New System.Drawing.Point(197, 60)
        Me.btnOK.Name = "btnOK"
        Me.btnOK.Size = New System.Drawing.Size(75, 23)
        Me.btnOK.Text = "OK"
        '
        'frmAbout
        '
        Me.AcceptButton = Me.btnOK
        Me.ClientSize = New System.Drawing.Size(284, 95)
        Me.Controls.Add(Me.lblName)
        Me.Controls.Add(Me.btnOK)
        Me.FormBorderStyle = System.Windows.Forms.FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.Name = "frmAbout"
        Me.StartPosition = System.Windows.Forms.FormStartPosition.CenterScreen
        Me.Text = "About Search Duplicate Files"
        Me.ResumeLayout(False)

    End Sub

    ''' <summary>
    ''' Enter also triggers this, because btnOK is the AcceptButton.
    ''' </summary>
    Private Sub btnOK_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnOK.Click
        Me.Close()                                                                  'Close
    End Sub
End Class
