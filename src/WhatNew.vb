''' <summary>
''' The About page's Changelog window: what this version holds, by the sections of the side links.
''' </summary>
Public Class WhatNew
    Inherits Form

    ''' <summary>
    ''' Read-only, multiline and docked to fill the form; its changelog text is fixed.
    ''' </summary>
    Friend WithEvents ChangesText As TextBox

    ''' <summary>
    ''' InitializeComponent sets every control, size and text.
    ''' </summary>
    Public Sub New()
        InitializeComponent()
    End Sub

    Private Sub InitializeComponent()
        Me.ChangesText = New TextBox()
        Me.SuspendLayout()
        '
        'ChangesText
        '
        Me.ChangesText.Dock = DockStyle.Fill
        Me.ChangesText.Multiline = True
        Me.ChangesText.ReadOnly = True
        Me.ChangesText.ScrollBars = ScrollBars.Vertical
        Me.ChangesText.Text = String.Join(Environment.NewLine, {
            "This version holds:",
            "",
            "Welcome: an overview of this PC, System File Checker, re-registering store apps, a System Restore point and the DISM repair of the system image.",
            "File Explorer: fixes for the Recycle Bin, Folder Options, Explorer, thumbnails, the CD/DVD drive, hidden files and more.",
            "Internet & Connectivity: resetting TCP/IP, Winsock, the DNS resolver cache, Windows Firewall and the Windows Update history, and more.",
            "System Fixes (two pages): the Start menu, OneDrive, PC Settings, Windows Update, the Store and its apps, Wi-Fi, the thumbnail cache, system DLLs, activation and more.",
            "System Tools: Task Manager, Command Prompt, Registry Editor, MMC snap-ins, Windows Search, System Restore, Device Manager, Windows Defender and Windows Security; and Advanced System Information.",
            "Troubleshooters: the Windows troubleshooters, and links to more.",
            "Additional Fixes: hibernation, Sticky Notes, Aero, desktop icons, the taskbar jumplist, notifications, Windows Script Host, Office documents and more; and Quick Fixes.",
            "Every fix has a ""?"" button that explains the problem and what the fix does."})
        '
        'WhatNew
        '
        Me.ClientSize = New Size(520, 340)
        Me.Controls.Add(Me.ChangesText)
        Me.FormBorderStyle = FormBorderStyle.FixedDialog
        Me.MaximizeBox = False
        Me.MinimizeBox = False
        Me.StartPosition = FormStartPosition.CenterScreen
        Me.Text = "What's new"
        Me.ResumeLayout(False)
        Me.PerformLayout()
    End Sub
End Class
