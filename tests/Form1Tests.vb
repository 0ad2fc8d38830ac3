Imports System.Reflection
Imports System.Windows.Forms
Imports Xunit

' The window tests stay in this one class, so that they never run in parallel.
Public Class Form1Tests

    Private Shared Sub ClickTrayIcon(ByVal form As Form1, ByVal button As MouseButtons)
        ' NotifyIcon has no public way to raise a click, so reflection calls its protected
        ' OnMouseClick to raise the MouseClick handlers with a single click of the given button at
        ' position 0,0.
        Dim onMouseClick = GetType(NotifyIcon).GetMethod("OnMouseClick", BindingFlags.NonPublic Or BindingFlags.Instance)
        onMouseClick.Invoke(form.NotifyIcon1, New Object() {New MouseEventArgs(button, 1, 0, 0, 0)})
    End Sub

    ' Clicks the menu item and returns the text of the message box that it shows, closing the box.
    Private Shared Function MessageOf(ByVal form As Form1, ByVal item As ToolStripMenuItem) As String
        Dim text As String = Nothing
        ' PerformClick does not return while the message box is open, so this UI-thread timer
        ' ticks every 100 ms inside that wait to read and close the box.
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       ' Any open form other than the test window is taken as the
                                       ' message box, and only the first one found is read.
                                       For Each box As Form In Application.OpenForms
                                           If box IsNot form Then
                                               ' The text comes from the box's private msgbox_text
                                               ' field; if no box appears, text stays Nothing.
                                               text = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                                               box.Close()
                                               Exit For
                                           End If
                                       Next
                                   End Sub
            timer.Start()
            item.PerformClick()
        End Using
        Return text
    End Function

    <Fact>
    Public Sub RightClickOnTheTrayIconShowsTheMenu()
        Using form As New Form1()
            form.Show()
            ClickTrayIcon(form, MouseButtons.Left)
            ' A left click must leave the menu hidden.
            Assert.False(form.ContextMenuStrip1.Visible)
            ClickTrayIcon(form, MouseButtons.Right)
            Assert.True(form.ContextMenuStrip1.Visible)
            Assert.Equal({"Info", "Log", "Exit"}, form.ContextMenuStrip1.Items.Cast(Of ToolStripItem)().Select(Function(i) i.Text))
        End Using
    End Sub

    <Fact>
    Public Sub EachMenuItemShowsItsMessage()
        Using form As New Form1()
            form.Show()
            Assert.Equal("You clicked Info", MessageOf(form, form.InfoMenu))
            Assert.Equal("You clicked Log", MessageOf(form, form.LogMenu))
            Assert.Equal("You clicked Exit", MessageOf(form, form.ExitMenu))
            ' Clicking Exit must still leave the window shown and open.
            Assert.True(form.Visible)
            Assert.Contains(form, Application.OpenForms.Cast(Of Form)())
        End Using
    End Sub

    <Fact>
    Public Sub TheApplicationOpensForm1AndEndsWhenItCloses()
        ' Run blocks until the main form closes, so the timer ticks inside its message loop,
        ' records the first open form and closes it, which lets Run return and the type check
        ' follow.
        Dim app As New Global.WindowsApplication1.My.MyApplication()
        Dim opened As Form = Nothing
        Using timer As New Timer With {.Interval = 100}
            AddHandler timer.Tick, Sub()
                                       opened = app.OpenForms(0)
                                       opened.Close()
                                   End Sub
            timer.Start()
            app.Run(New String() {})
        End Using
        Assert.IsType(Of Form1)(opened)
    End Sub
End Class
