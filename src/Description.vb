''' <summary>
''' The explanation window that every "?" button fills: the problem, and what the fix beside the
''' button does.
''' </summary>
Public Class Description
    Inherits Form

    Friend WithEvents ProblemHeading As Label
    Friend WithEvents DescriptionText As TextBox
    Friend WithEvents FixHeading As Label
    Friend WithEvents CauseText As TextBox

    ''' <summary>
    ''' Builds the controls, which Main_Form's "?" handlers fill after calling Show.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ProblemHeading = New Label()
        Me.DescriptionText = New TextBox()
        Me.FixHeading = New Label()
        Me.CauseText = New TextBox()
        Me.SuspendLayout()
        '
        'ProblemHeading
        '
        Me.ProblemHeading.AutoSize = True
        Me.ProblemHeading.Font = New Font("Segoe UI Semibold", 11.25!)
        Me.ProblemHeading.Location = New Point(12, 9)
        Me.ProblemHeading.Text = "The problem"
        '
        'DescriptionText
        '
        Me.DescriptionText.Location = New Point(16, 36)
        Me.DescriptionText.Multiline = True
        Me.DescriptionText.ReadOnly = True
        Me.DescriptionText.ScrollBars = ScrollBars.Vertical
        Me.DescriptionText.Size = New Size(452, 110)
        '
        'FixHeading
        '
        Me.FixHeading.AutoSize = True
        Me.FixHeading.Font = New Font("Segoe UI Semibold", 11.25!)
        Me.FixHeading.Location = New Point(12, 158)
        Me.FixHeading.Text = "What the fix does"
        '
        'CauseText
        '
        Me.CauseText.Location = New Point(16, 185)
        Me.CauseText.Multiline = True
        Me.CauseText.ReadOnly = True
        Me.CauseText.ScrollBars = ScrollBars.Vertical
        Me.CauseText.Size = New Size(452, 150)
        '
        'Description
        '
        Me.ClientSize = New Size(484, 350)
        Me.Controls.AddRange(New Control() {Me.ProblemHeading, Me.DescriptionText, Me.FixHeading, Me.CauseText})
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "Description"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
