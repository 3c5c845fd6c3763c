Imports SHDocVw
Imports System.IO
Imports System.Runtime.InteropServices


Public Class Form1
    Private Declare Function FindWindow Lib "user32" Alias "FindWindowA" ( _
  ByVal ClassName$, <MarshalAs(UnmanagedType.LPStr)> ByVal lpWindowName$) As Integer

    Private Declare Function GetClassName Lib "user32" _
     Alias "GetClassNameA" (ByVal hwnd As Integer, _
     ByVal lpClassName As String, _
     ByVal intMaxCount As Int32) As Int32

    Private Declare Function GetWindowText Lib "user32" _
     Alias "GetWindowTextA" (ByVal hwnd As Integer, _
     ByVal lpWindowText As String, _
     ByVal cch As Int32) As Int32
    Private Const GW_HWNDNEXT = 2
    Private Declare Function GetWindow Lib "user32" (ByVal hwnd As Integer, _
         ByVal wCmd As Int32) As Int32

    Private Declare Function SendMessage Lib "user32" _
    Alias "SendMessageA" (ByVal hwnd As Integer, _
       ByVal wMsg As Integer, ByVal wParam As Integer, _
    ByVal lParam As Integer) As Integer
    Private Const WM_CLOSE = &H10
    Private Const WM_COMMAND = &H111
    Dim ContextMenu1 As New ContextMenu() ' menu'ü dim et.

    Private Sub GetIEWindowList(ByRef WindowHandleList() As Integer)
        Dim hwnd As Integer     'This integer will hold each retrieved window

        Dim ClassNameLength As Integer     'The API function returns the length 
        'of the result - we store the length here
        Dim TextLength As Integer          'The API function also returns length

        Dim WindowCounter As Integer      'This integer is used to dimension 
        'the array before adding each element

        Dim BufferForClass As String  'This buffer is used to store the 
        'returned value from the class retrieve API function
        Dim BufferForText As String   'This buffer is used to store the 
        'returned value from the text retrieve API function
        Dim ExplorerItem As String    'This string stores the caption and 
        'handle so that we can add it to the list box
        WindowCounter = 0                 'Initialize window counter to zero
        ' The buffers are one longer than the 50 passed as the maximum count, leaving room for the
        ' terminating null. The returned lengths trim off the space padding.
        BufferForClass = Space(51)        'Space is allocated for the class 
        'texts
        BufferForText = Space(51)         'Space is allocated for the 
        'caption texts
        ListBox1.Items.Clear()                                    'Clear any 
        'content in the list box
        hwnd = FindWindow("IEFrame", vbNullString) 'Locate the first 
        'window in the chain of windows with class name "IEFrame"
        Do While hwnd                     'hWnd will be zero when no more 
            'windows
            ClassNameLength = GetClassName(hwnd, BufferForClass, 50) 'The 
            'classname of the current window is retrieved
            TextLength = GetWindowText(hwnd, BufferForText, 50) 'The caption 
            'text of the current window is retrieved
            If TextLength > 0 And ClassNameLength > 1 Then        'If the window 
                'has a caption AND the class name implies that 
                'it is an Internet Explorer window
                If BufferForClass.Substring(0, 2) = "IE" Then
                    ExplorerItem = "Class: " + _
                    BufferForClass.Substring(0, ClassNameLength) + vbTab 'Concat 
                    'class to constitute the window item
                    ExplorerItem = ExplorerItem + _
                      "Caption: " + BufferForText.Substring(0, TextLength) 'Concat caption to constitute the window item
                    ExplorerItem = ExplorerItem + _
                    "Handle: " + CType(hwnd, String) 'Concat the window handle to constitute the window item        
                    ListBox1.Items.Add(ExplorerItem)  'This item is added to the list box
                    WindowCounter = WindowCounter + 1 'Increment window counter
                    ' The upper bound becomes WindowCounter, so one slot past the filled ones
                    ' stays zero. For example, two windows give a three-element array ending in 0.
                    ' The keep list is built the same way, so that zero is also found there.
                    ReDim Preserve WindowHandleList(WindowCounter)    'Re-dimension the window array to include the new element
                    WindowHandleList(WindowCounter - 1) = hwnd   'Add the current window to the array
                End If
            End If
            hwnd = GetWindow(hwnd, GW_HWNDNEXT)       'This API function gets the next window in the windows chain
        Loop

    End Sub

    'The WindowList parameter, to be manipulated, is passed by reference
    Private Sub CloseExtraIEWindows(ByRef WindowList() As Integer)
        Dim i As Integer   'Declare integer variable
        For i = 0 To UBound(WindowList)
            ' BinarySearch needs IEWindowsToKeep sorted ascending, so every assignment to it is
            ' followed by Array.Sort. A negative result means the handle was not present when the
            ' keep list was taken.
            If Array.BinarySearch(IEWindowsToKeep, WindowList(i)) < 0 Then
                'The window is not to be kept since it is not found 
                'in the array
                ListBox1.Items.Add("Closing window " + _
                CType(WindowList(i), String))
                If Options.CheckBox2.Checked = True Then
                    Beep()
                End If
                NotifyIcon2.ShowBalloonTip(500, "Easy Popup Killer", "Automatic blocked a window", ToolTipIcon.Info)


                SendMessage(WindowList(i), WM_COMMAND, &HA021, 0)
                ' SendMessage waits until the target window has processed the message.
                SendMessage(WindowList(i), WM_CLOSE, 0, 0)

            End If
        Next
    End Sub


    Private Sub Form1_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Me.WindowState = FormWindowState.Normal
        MenuStrip1.BackColor = Color.FromArgb(150, 224, 224, 224)
        btn_enable.Visible = False
        EnableToolStripMenuItem1.Enabled = False
        EnableToolStripMenuItem.Enabled = False
        btn_disable.Visible = True
        DisableToolStripMenuItem1.Enabled = True
        DisableToolStripMenuItem.Enabled = True
        GroupBox1.BackColor = Color.Transparent
        ' The form is shown once so its controls exist and hold their values before
        ' Options.RadioButton1, CheckBox3 and the others are read below.
        Options.Show() 'options eventlarını yazmak için
        Options.Hide() 'show yapınca görünüyo kapat
        Whitelist.ShowInTaskbar = False
        Blacklist.ShowInTaskbar = False
        Blacklist.Show()
        Blacklist.Visible = False 'blacklisti kapatık yap
        Whitelist.Show()
        Whitelist.Visible = False
        If Options.RadioButton1.Checked Then
            Me.Visible = False
        End If
        If Options.RadioButton2.Checked Then
            Me.Visible = True
        End If
        If Options.CheckBox3.Checked = True Then
            Me.ShowInTaskbar = True
        Else
            Me.ShowInTaskbar = False
        End If
        ' Only the keep-list timer starts here; tmrCheck is started from Timer1_Tick.
        Timer1.Start()
    End Sub

    Private Sub Button1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs)
        Timer1.Stop()
        tmrCheck.Stop()
    End Sub
    Dim IEWindowsToKeep() As Integer 'The array to store the windows 
    ' that are to be kept

    Private Sub Timer1_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Timer1.Tick
        ' tmrCheck stays off while the keep list is taken and is turned back on at the end. Timer1
        ' repeats every 500 ms until at least one IE window is found.
        tmrCheck.Enabled = False
        Dim WindowList() As Integer   'Declaration of an array that 
        GetIEWindowList(WindowList)     'Get the list in all current IE 
        If WindowList IsNot Nothing Then
            'windows
            IEWindowsToKeep = WindowList    'Add the list to the array of 
            'windows to keep
            Array.Sort(IEWindowsToKeep)     'Sort the list so that we can use 
            'binary search
            Timer1.Stop()                   'Disable timer
            'Our work is done

        Else                                'If no IE window exists then 
            'keep checking
            Timer1.Start()
        End If
        tmrCheck.Enabled = True

    End Sub
    Dim SWs As New ShellWindows()
    Dim IE As InternetExplorer

    Sub blacklist_()

        For Each IE In SWs
            ' ShellWindows also lists Explorer shell windows, so only windows whose host
            ' executable is iexplore are checked.
            If System.IO.Path.GetFileNameWithoutExtension(IE.FullName) = "iexplore" Then
                ' A window with an empty address, such as a new tab, is skipped.
                If IE.LocationURL = "" Then
                    Continue For
                End If

                For index = 0 To Blacklist.ListBox1.Items.Count - 1
                    ' Each entry is matched as a substring of the address; the first match quits
                    ' the window.
                    If compare_items(Blacklist.ListBox1.Items.Item(index), IE.LocationURL) Then
                        NotifyIcon2.ShowBalloonTip(500, "Easy Popup Killer", "Blocked " & IE.LocationURL, ToolTipIcon.Info)
                        IE.Quit()
                        Exit For
                    End If
                Next
            End If


        Next

    End Sub
    Sub whitelist_()

        For Each IE In SWs
            If System.IO.Path.GetFileNameWithoutExtension(IE.FullName) = "iexplore" Then
                If IE.LocationURL = "" Then
                    Continue For
                End If

                ' A window is quit when its address holds no entry of a non-empty whitelist.
                Dim listed As Boolean = False
                For index = 0 To Whitelist.ListBox1.Items.Count - 1
                    If compare_items(Whitelist.ListBox1.Items.Item(index), IE.LocationURL) Then
                        listed = True
                    End If
                Next
                If Not listed And Whitelist.ListBox1.Items.Count > 0 Then
                    IE.Quit()
                End If
            End If


        Next

    End Sub
    ''' <summary>
    ''' Returns True when find occurs anywhere in in_, case-sensitively. An empty entry matches
    ''' every address, because IndexOf returns 0 for an empty string.
    ''' </summary>
    Function compare_items(ByVal find As String, ByVal in_ As String)
        Dim i As Integer = in_.IndexOf(find)
        If i >= 0 Then
            compare_items = True
        End If
        If i < 0 Then
            compare_items = False
        End If
    End Function

    Sub disable_()
        ' Nothing is checked or closed until enable_ takes a fresh keep list.
        Timer1.Stop()
        tmrCheck.Stop()
        IEWindowsToKeep = Nothing
        Me.btn_enable.Visible = True
        EnableToolStripMenuItem1.Enabled = True
        EnableToolStripMenuItem.Enabled = True
        btn_disable.Visible = False
        DisableToolStripMenuItem1.Enabled = False
        DisableToolStripMenuItem.Enabled = False
    End Sub
    Private Sub btn_disable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_disable.Click
        disable_()
    End Sub
    Sub enable_()
        Me.btn_enable.Visible = False
        EnableToolStripMenuItem1.Enabled = False
        EnableToolStripMenuItem.Enabled = False
        btn_disable.Visible = True
        DisableToolStripMenuItem1.Enabled = True
        DisableToolStripMenuItem.Enabled = True
        ' As at start, Timer1 takes the keep list and turns tmrCheck on.
        Timer1.Start()
    End Sub
    Private Sub btn_enable_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btn_enable.Click
        enable_()
    End Sub
    Private Sub Button5_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button5.Click
        Me.Enabled = False
        Options.Show()
    End Sub
    Private Sub Button3_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button3.Click
        Me.Enabled = False
        Blacklist.Visible = True
        Blacklist.Show()
    End Sub
    Private Sub Button4_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button4.Click
        Me.Enabled = False
        Whitelist.Visible = True
        Whitelist.Show()
    End Sub

    Dim typeActive As Boolean

    Private Sub tmrCheck_Tick(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles tmrCheck.Tick
        'type on active
        If CStr(Control.ModifierKeys) & CStr(Keys.Shift) <> 65536 Then
            typeActive = True
        Else
            typeActive = False

        End If

        ' ListBox1 is cleared and refilled by every scan, so an empty list hands control back to
        ' Timer1 to take a fresh keep list, and the tick ends here.
        If ListBox1.Items.Count = 0 Then
            tmrCheck.Stop()
            Timer1.Start()
            Exit Sub
        End If
        If Options.CheckBox4.Checked = True Then
            blacklist_()
        End If
        If Options.CheckBox5.Checked = True Then
            whitelist_()
        End If


        If typeActive = False Then


            Dim WindowList() As Integer   'Declaration of an array that 
            GetIEWindowList(WindowList)   'Get the list in all current IE 
            'windows
            If WindowList Is Nothing Then
                Exit Sub
            Else
                ' Checking stays off while windows are closed. The Exit Sub above leaves the timer
                ' running.
                tmrCheck.Enabled = False
                GetIEWindowList(WindowList)   'Get the list in all current IE windows
                If WindowList IsNot Nothing Then
                    If IEWindowsToKeep IsNot Nothing Then
                        CloseExtraIEWindows(WindowList)
                    End If
                End If
                tmrCheck.Enabled = True
            End If
        End If
        If typeActive = True Then

            Dim WindowList() As Integer   'Declaration of an array that 
            GetIEWindowList(WindowList)     'Get the list in all current IE 
            'windows
            If WindowList IsNot Nothing Then
                'windows
                IEWindowsToKeep = WindowList    'Add the list to the array of 
                'windows to keep
                Array.Sort(IEWindowsToKeep)     'Sort the list so that we can use 
            End If
        End If
    End Sub

    Private Sub Button1_Click_1(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Button1.Click
        Me.Visible = False
    End Sub

    Private Sub EnableToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem1.Click
        enable_()
    End Sub

    Private Sub DisableToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem1.Click
        disable_()
    End Sub

    Private Sub EnableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles EnableToolStripMenuItem.Click
        enable_()
    End Sub

    Private Sub DisableToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles DisableToolStripMenuItem.Click
        disable_()
    End Sub

    Private Sub ShowToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ShowToolStripMenuItem.Click
        Me.Show()
        Me.BringToFront()
    End Sub

    Private Sub ExitToolStripMenuItem2_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem2.Click
        Application.Exit()
    End Sub

    Private Sub MinimizeToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MinimizeToolStripMenuItem.Click
        Me.Visible = False
    End Sub

    Private Sub OptionsToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles OptionsToolStripMenuItem.Click
        Options.Show()
    End Sub

    Private Sub BlacklistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BlacklistToolStripMenuItem.Click
        Blacklist.Show()
    End Sub

    Private Sub WhitelistToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles WhitelistToolStripMenuItem.Click
        Whitelist.Show()
    End Sub

    Private Sub RegisterToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles RegisterToolStripMenuItem.Click
        Me.Hide()
        about.Hide()
        Register.Show()
    End Sub

    Private Sub AboutToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem1.Click
        about.Show()
        Me.Enabled = False

    End Sub

    Private Sub BuySoftwareToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles BuySoftwareToolStripMenuItem.Click
        Process.Start("www.vendor.example")
    End Sub

    Private Sub ExitToolStripMenuItem1_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ExitToolStripMenuItem1.Click
        Application.Exit()
    End Sub
End Class
