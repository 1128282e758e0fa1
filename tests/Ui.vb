Imports System.IO

' The tests share one display and Mono's dialogs share state, so they run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives THView's windows under Xvfb as a user would: opens the main window, writes logger
''' files, and answers the dialogs and message boxes that a click opens.
''' </summary>
Friend Module Ui

    ''' <summary>
    ''' Deletes the saved settings and reads them again, as at a first start, so no run leaks into
    ''' the next, and shows a new main window.
    ''' </summary>
    Function OpenMain() As THView.Main
        ' Mono's Reset saves the values it holds again, so the file goes instead. Under Mono,
        ' OpenExeConfiguration does not name the file the settings use, so it is found by folder.
        Dim local = Environment.GetFolderPath(Environment.SpecialFolder.LocalApplicationData)
        Directory.CreateDirectory(local)
        For Each config In Directory.GetFiles(local, "user.config", SearchOption.AllDirectories).Where(Function(p) p.Contains("THView.Tests"))
            File.Delete(config)
        Next
        THView.My.MySettings.Default.Reload()
        Dim f As New THView.Main()
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>
    ''' Writes a logger file, in a new folder unless one is given: a header with four channels,
    ''' then a record every stepSeconds from start, each third one jitter seconds later. CH1 is the
    ''' hour of day plus 0.5, CH2 is 10 on the 15th and 20 on the 16th, CH3 is fixed and CH4 is 60
    ''' plus the minute.
    ''' </summary>
    Function WriteLog(name As String, start As Date, count As Integer, Optional stepSeconds As Integer = 60, Optional dir As String = Nothing, Optional jitter As Integer = 0) As String
        If dir Is Nothing Then dir = Path.Combine(Path.GetTempPath(), "thview-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(dir)
        Dim file As String = Path.Combine(dir, name)
        Using w As New StreamWriter(file)
            w.WriteLine("Date,Time,TPV,TSV,HPV,HSV")
            For i = 0 To count - 1
                Dim t As Date = start.AddSeconds(i * stepSeconds + (i Mod 3) * jitter)
                w.WriteLine(t.ToString("yyyy/MM/dd") & "," & t.ToString("HH:mm:ss") & "," & t.Hour & ".5," & (t.Day - 14) * 10 & ",50.0," & 60 + t.Minute)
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
    ''' Types each text into the next input box and presses OK.
    ''' </summary>
    Sub Type(ParamArray texts() As String)
        If texts.Length = 0 Then Exit Sub
        Answer(Sub(d)
                   Find(Of TextBox)(d, Function(x) True).Text = texts(0)
                   Type(texts.Skip(1).ToArray())
                   Call If(d.AcceptButton, Find(Of Button)(d, Function(b) b.Text = "OK")).PerformClick()
               End Sub)
    End Sub

    ''' <summary>
    ''' Clicks a control that has no button of its own, such as a colour box.
    ''' </summary>
    Sub Click(c As Control)
        Raise(c, "OnClick", EventArgs.Empty)
    End Sub

    ''' <summary>
    ''' Raises a control's event as the user's input would, through its On method, such as OnLeave.
    ''' </summary>
    Sub Raise(c As Control, onMethod As String, e As EventArgs)
        GetType(Control).GetMethod(onMethod, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(c, {e})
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
    ''' Links these files through 加入檔案 on the 連結檔案 tab.
    ''' </summary>
    Sub Link(main As THView.Main, ParamArray files() As String)
        main.TabControl2.SelectedTab = main.TabPage3
        For Each f In files
            PickFile(f)
            main.ButtonBrowse.PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' Links two days of one-minute records, the 15th and the 16th of January 2024, and shows the
    ''' 曲線 tab, which reads and draws them.
    ''' </summary>
    Function OpenTwoDays() As THView.Main
        Dim main As THView.Main = OpenMain()
        Link(main, WriteLog("0115.csv", #2024-01-15#, 1440), WriteLog("0116.csv", #2024-01-16#, 1440))
        main.TabControl2.SelectedIndex = 0
        Application.DoEvents()
        Return main
    End Function

    ''' <summary>
    ''' The share of the chart's pixels on the curve of value y, scaled as in HTdata, from x0 to
    ''' x1 seconds, that have this colour.
    ''' </summary>
    Function Covered(main As THView.Main, colour As Color, y As Double, x0 As Double, x1 As Double) As Double
        Dim d As THView.DrawGrid = main.Drawed
        Dim row As Integer = d.CYtoPix(y)
        Dim hits, all As Integer
        For x = d.CXtoPix(x0) To d.CXtoPix(x1)
            all += 1
            For r = row - 1 To row + 1
                If d.Mybmp.GetPixel(x, r).ToArgb() = colour.ToArgb() Then
                    hits += 1
                    Exit For
                End If
            Next
        Next
        Return hits / all
    End Function
End Module
