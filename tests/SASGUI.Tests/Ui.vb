Imports System.Collections.Specialized
Imports System.Configuration
Imports System.Reflection
Imports System.Windows.Forms

''' <summary>Drives the program's windows as a user would, from the test's own thread.</summary>
Friend Module Ui

    ''' <summary>The main window, created as My.Application creates it, and shown.</summary>
    Function ShowMainForm() As MainForm
        Environment.CurrentDirectory = AppDomain.CurrentDomain.BaseDirectory
        Dim main As MainForm = SASGUI.My.MyProject.Forms.MainForm
        main.Show()
        Return main
    End Function

    Sub CloseMainForm()
        SASGUI.My.MyProject.Forms.MainForm.Close()
        SASGUI.My.MyProject.Forms.MainForm = Nothing
    End Sub

    ''' <summary>
    ''' Clicks Configure, runs the action once the dialog shows, then clicks Close Form.
    ''' </summary>
    Sub Configure(ByVal main As MainForm, ByVal action As Action(Of Master))
        Dim failure As Exception = Nothing
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       Dim dialog As Master = Application.OpenForms.OfType(Of Master)().FirstOrDefault(Function(f) f.Visible)
                                       If dialog Is Nothing Then Return
                                       watch.Stop()
                                       Try
                                           action(dialog)
                                       Catch ex As Exception
                                           failure = ex
                                       End Try
                                       dialog.RibbonButton2.PerformClick()
                                   End Sub
            watch.Start()
            main.RibbonButton2.PerformClick()
        End Using
        If failure IsNot Nothing Then
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(failure).Throw()
        End If
    End Sub

    ''' <summary>
    ''' Runs the action and answers each message box it shows with the named button; returns the
    ''' boxes' captions.
    ''' </summary>
    Function AnswerMessageBoxes(ByVal button As String, ByVal action As Action) As List(Of String)
        Dim captions As New List(Of String)
        Using watch As New Timer With {.Interval = 50}
            AddHandler watch.Tick, Sub()
                                       For Each box As Form In Application.OpenForms.Cast(Of Form)().Where(Function(f) f.GetType().Name = "MessageBoxForm").ToList()
                                           captions.Add(box.Text)
                                           box.Controls.OfType(Of Button)().First(Function(b) b.Text = button).PerformClick()
                                       Next
                                   End Sub
            watch.Start()
            action()
        End Using
        Return captions
    End Function

    ''' <summary>The grid's messages, newest first.</summary>
    Function Messages(ByVal main As MainForm) As List(Of String)
        Dim rows As New List(Of String)
        For row As Integer = 1 To main.flxstatus.Rows.Count - 1
            rows.Add(CStr(main.flxstatus(row, 2)))
        Next
        Return rows
    End Function

    ''' <summary>
    ''' Stands in for an edit of the tests' App.config. Once My.Settings has loaded, Mono's
    ''' ConfigurationManager reads the test host's own configuration instead, so the tests'
    ''' appSettings are put back first.
    ''' </summary>
    Sub SetAppSetting(ByVal key As String, ByVal value As String)
        Dim settings As NameValueCollection = ConfigurationManager.AppSettings
        GetType(NameObjectCollectionBase).GetProperty("IsReadOnly", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(settings, False)
        Dim file As New Xml.XmlDocument
        file.Load(AppDomain.CurrentDomain.SetupInformation.ConfigurationFile)
        For Each add As Xml.XmlElement In file.SelectNodes("/configuration/appSettings/add")
            settings(add.GetAttribute("key")) = add.GetAttribute("value")
        Next
        settings(key) = value
    End Sub

End Module
