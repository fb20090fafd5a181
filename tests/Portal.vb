Imports System.IO

''' <summary>
''' Runs each test in a folder of its own holding the settings files it wrote, as the program
''' reads them from the working directory.
''' </summary>
Public MustInherit Class Portal

    Protected Const AppURL As String = "http://www.welvotro.com/dotmyLink/"
    Protected Folder As String

    <SetUp>
    Public Sub NewFolder()
        Folder = Path.Combine(Path.GetTempPath(), Path.GetRandomFileName())
        Directory.CreateDirectory(Folder)
        Environment.CurrentDirectory = Folder
    End Sub

    <TearDown>
    Public Sub CloseForms()
        For Each frm As Form In New ArrayList(Application.OpenForms)
            ' Under Mono the tray icon is not in the form's components, so it goes on its own.
            If TypeOf frm Is frmMain Then CType(frm, frmMain).NotifyIcon1.Dispose()
            frm.Dispose()
        Next
        Environment.CurrentDirectory = Path.GetTempPath()
        Directory.Delete(Folder, True)
    End Sub

    ''' <summary>Writes a settings file of name and value lines.</summary>
    Protected Sub WriteConf(ByVal File As String, ByVal ParamArray Pairs() As String)
        System.IO.File.WriteAllText(Path.Combine(Folder, File), String.Join(vbCrLf, Pairs) & vbCrLf)
    End Sub

    Protected Function ReadConf(ByVal File As String) As String()
        Return System.IO.File.ReadAllLines(Path.Combine(Folder, File))
    End Function

    ''' <summary>Handles the window messages until the browser has loaded its page.</summary>
    Protected Sub WaitFor(ByVal browser As AxSHDocVw.AxWebBrowser)
        Dim loaded As Boolean = False
        Dim done As AxSHDocVw.AxWebBrowser.DocumentCompleteEventHandler = Sub(s, e) loaded = True
        AddHandler browser.DocumentComplete, done
        Dim until As Date = Now.AddSeconds(20)
        Do While Not loaded And Now < until
            Application.DoEvents()
        Loop
        RemoveHandler browser.DocumentComplete, done
        Assert.That(loaded, "the page did not load")
    End Sub

    Protected Function Page(ByVal Name As String, ByVal User As String, ByVal Password As String) As String
        Return AppURL & Name & "?v=2.0&u=" & User & "&p=" & Password
    End Function

    Protected Function StartMain() As frmMain
        Dim frm As New frmMain
        frm.Show()
        WaitFor(frm.myLink_wb)
        Return frm
    End Function

    ''' <summary>Raises an event that has no public trigger, as a person's click or scroll does.</summary>
    Protected Sub Raise(ByVal Target As Object, ByVal Method As String, ByVal e As EventArgs)
        Target.GetType().GetMethod(Method, Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(Target, {e})
    End Sub

    Protected Function OpenForms(Of T As Form)() As List(Of T)
        Return Application.OpenForms.OfType(Of T)().ToList()
    End Function

End Class
