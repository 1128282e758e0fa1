Imports System.IO

' The tests share one display and Mono's dialogs share state, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives THView's windows under Xvfb as a user would: opens the main window, writes logger
''' files, and answers the dialogs and message boxes that a click opens.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Resets My.Settings, so no run leaks into the next, and shows a new main window.
    ''' </summary>
    Function OpenMain() As THView.Main
        THView.My.MySettings.Default.Reset()
        Dim f As New THView.Main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Writes a logger file in a new folder of its own: a header with four channels, then one
    ''' record every step seconds from start. CH1 is the hour of day, CH2 to CH4 are fixed.
    ''' </summary>
    Function WriteLog(name As String, start As Date, count As Integer, Optional stepSeconds As Integer = 60) As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "thview-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        Using w As New StreamWriter(file)
            w.WriteLine("Date,Time,TPV,TSV,HPV,HSV")
            For i = 0 To count - 1
                Dim t As Date = start.AddSeconds(i * stepSeconds)
                w.WriteLine(t.ToString("yyyy/MM/dd") & "," & t.ToString("HH:mm:ss") & "," & t.Hour & ".5,30.0,50.0,60.0")
            Next
        End Using
        Return file
    End Function

    ''' <summary>
    ''' Runs answer on the next window that opens, once it shows: a dialog or a message box.
    ''' </summary>
    Sub Answer(answer As Action(Of Form))
        Dim known As New List(Of Form)(Application.OpenForms.Cast(Of Form))
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               Dim shown As Form = Application.OpenForms.Cast(Of Form).FirstOrDefault(Function(f) f.Visible AndAlso Not known.Contains(f))
                               If shown Is Nothing Then Exit Sub
                               t.Stop()
                               answer(shown)
                           End Sub
        t.Start()
    End Sub

    ''' <summary>
    ''' Clicks the button with this text in a window, as OK, Cancel or Open.
    ''' </summary>
    Sub Press(window As Form, text As String)
        Find(Of Button)(window, Function(b) b.Text = text).PerformClick()
    End Sub

    ''' <summary>
    ''' Types a path into a file dialog's file name box and presses its Open or Save button.
    ''' </summary>
    Sub PickFile(path As String)
        Answer(Sub(d)
                   Find(Of ComboBox)(d, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
                   Find(Of Button)(d, Function(b) b.Text = "Open" OrElse b.Text = "Save").PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Types each text into the next input box and presses OK, or Cancel for Nothing.
    ''' </summary>
    Sub Type(ParamArray texts() As String)
        If texts.Length = 0 Then Exit Sub
        Answer(Sub(d)
                   If texts(0) Is Nothing Then
                       Press(d, "Cancel")
                       Exit Sub
                   End If
                   Find(Of TextBox)(d, Function(x) True).Text = texts(0)
                   Type(texts.Skip(1).ToArray())
                   Press(d, "OK")
               End Sub)
    End Sub

    Function Find(Of T As Control)(parent As Control, match As Func(Of T, Boolean)) As T
        For Each c As Control In parent.Controls
            Dim hit As T = TryCast(c, T)
            If hit IsNot Nothing AndAlso match(hit) Then Return hit
            hit = Find(c, match)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Counts the pixels of one colour in the chart as drawn.
    ''' </summary>
    Function CountColour(bmp As Bitmap, colour As Color) As Integer
        Dim n As Integer
        For x = 0 To bmp.Width - 1
            For y = 0 To bmp.Height - 1
                If bmp.GetPixel(x, y).ToArgb() = colour.ToArgb() Then n += 1
            Next
        Next
        Return n
    End Function

    ''' <summary>
    ''' Links these files through 加入檔案 and shows the 曲線 tab, which reads and draws them.
    ''' </summary>
    Sub Load(main As THView.Main, ParamArray files() As String)
        main.TabControl2.SelectedTab = main.TabPage3
        For Each f In files
            PickFile(f)
            main.ButtonBrowse.PerformClick()
        Next
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
    End Sub
End Module
