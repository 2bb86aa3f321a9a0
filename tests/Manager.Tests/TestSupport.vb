Imports System.IO

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Shared support for the tests: database files made from the schema in src/, a main window
''' loaded over them, and answers for the modal windows a job passes through.
''' </summary>
Public Module TestSupport

    ''' <summary>The src folder, found upwards from the test's output folder.</summary>
    Public ReadOnly SrcDir As String = FindSrc()

    Private Function FindSrc() As String
        Dim d As String = AppDomain.CurrentDomain.BaseDirectory
        Do Until File.Exists(Path.Combine(d, "src", "Manager.vbproj"))
            d = Path.GetDirectoryName(d.TrimEnd(Path.DirectorySeparatorChar))
        Loop
        Return Path.Combine(d, "src")
    End Function

    ''' <summary>A new folder holding PDM.mdb, PDM1.mdb and PDM2.mdb made from src/*.sql, as the start command makes them.</summary>
    Public Function NewDataFolder() As String
        Dim dir As String = Path.Combine(Path.GetTempPath(), "mgrtest" & Guid.NewGuid.ToString("N"))
        Directory.CreateDirectory(dir)
        For Each name In {"PDM", "PDM1", "PDM2"}
            Dim p = Process.Start(New ProcessStartInfo("sh", String.Format("-c ""sqlite3 '{0}' < '{1}'""", Path.Combine(dir, name & ".mdb"), Path.Combine(SrcDir, name & ".sql"))) With {.UseShellExecute = False})
            p.WaitForExit()
        Next
        Return dir
    End Function

    ''' <summary>The main window over a data folder (a new one by default), shown so that its Load runs.</summary>
    Public Function OpenMain(Optional dataDir As String = Nothing) As frmMain
        CloseWindows()
        Dim f As New frmMain
        f.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        f.CurrentDirectoryDB = If(dataDir, NewDataFolder())
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    ''' <summary>Closes the windows earlier tests left open on this display.</summary>
    Public Sub CloseWindows()
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            f.Dispose()
        Next
    End Sub

    ''' <summary>
    ''' Runs act while answering, in order, each modal window that opens or opens again (MsgBox
    ''' boxes too): each answer gets the window and must close it, for instance by setting DialogResult or clicking
    ''' a button. A modal window left without an answer is cancelled. Returns the texts of the
    ''' windows answered (a MsgBox's message, otherwise the window's Text).
    ''' </summary>
    Public Function Answering(ByVal act As Action, ParamArray answers() As Action(Of Form)) As List(Of String)
        Dim queue As New Queue(Of Action(Of Form))(answers)
        Dim seen As New HashSet(Of Form)
        Dim texts As New List(Of String)
        Dim t As New Timer With {.Interval = 50}
        AddHandler t.Tick, Sub()
                               seen.RemoveWhere(Function(x) Not x.Visible)
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If f.Modal AndAlso f.Visible AndAlso Not f.InvokeRequired AndAlso seen.Add(f) Then
                                       texts.Add(BoxText(f))
                                       Dim answer As Action(Of Form) = If(queue.Count > 0, queue.Dequeue(), Sub(x) x.DialogResult = DialogResult.Cancel)
                                       f.BeginInvoke(answer, f)
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
            Application.DoEvents()
        Finally
            t.Dispose()
        End Try
        Return texts
    End Function

    ''' <summary>An answer that closes the window with the given result.</summary>
    Public Function Reply(ByVal result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    Public Function BoxText(ByVal f As Form) As String
        Dim fi = f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
        Return If(fi Is Nothing, f.Text, CStr(fi.GetValue(f)))
    End Function

    ''' <summary>A device's status answer in the form the parser reads.</summary>
    Public Function Status(ByVal serial As String, ByVal count As Integer, ByVal tool As String, ByVal toolCount As Integer, ByVal uniqueID As Integer) As String
        Return """" & String.Join("\", {serial, count, "V2.10", tool, toolCount, 0, count + 10, 3, 2, 1, 0, toolCount + 10, 0, 0, 90, 65, uniqueID, "Dispenser"}) & "<"
    End Function

    ''' <summary>Hands a device's text to the program as the link upkeep does (the parser acts on the call after the one that ends a message).</summary>
    Public Sub Feed(ByVal f As frmMain, ByVal com As Integer, ByVal text As String)
        CallPrivate(f, "WriteMessage", text, False, com)
        CallPrivate(f, "WriteMessage", "", False, com)
        Application.DoEvents()
    End Sub

    ''' <summary>Calls a Private member of an object, the way the program's own handlers do.</summary>
    Public Function CallPrivate(ByVal o As Object, ByVal name As String, ParamArray args() As Object) As Object
        Return o.GetType().GetMethod(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).Invoke(o, args)
    End Function

    ''' <summary>Reads a Private field of an object.</summary>
    Public Function Field(ByVal o As Object, ByVal name As String) As Object
        Return o.GetType().GetField(name, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Public Or Reflection.BindingFlags.Instance).GetValue(o)
    End Function
End Module

