''' <summary>
''' Attaches ContextMenuStrip1 to the tray icon when the form loads, shows that menu when the icon
''' is right-clicked, and answers each menu item with a message box naming that item.
''' </summary>
Public Class Form1

    Private Sub NotifyIcon1_MouseClick(ByVal sender As Object, _
                                      ByVal e As System.Windows.Forms.MouseEventArgs) _
                                      Handles NotifyIcon1.MouseClick

        ' Check the mouse Button.
        If (e.Button = Windows.Forms.MouseButtons.Right) Then

            ' Show the system tray ContextMenuStrip, so the menu appears within the
            '  application.
            Me.NotifyIcon1.ContextMenuStrip.Show()
        End If
    End Sub

    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Must run before any icon click, because the click handler calls Show on this property
        ' and would fail if it were still Nothing.
        Me.NotifyIcon1.ContextMenuStrip = Me.ContextMenuStrip1
    End Sub

    Private Sub InfoMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles InfoMenu.Click
        MsgBox("You clicked Info")
    End Sub

    Private Sub LogMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles LogMenu.Click
        MsgBox("You clicked Log")
    End Sub

    Private Sub ExitMenu_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitMenu.Click
        MsgBox("You clicked Exit")
    End Sub
End Class
