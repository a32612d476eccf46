Imports System.Reflection

''' <summary>
''' Runs the program's forms on one UI thread, as the program does, and answers its dialogs as a
''' user would.
''' </summary>
Friend Module Ui
    Private host As Control

    Private Function UiThread() As Control
        If host Is Nothing Then
            Dim created As New ManualResetEventSlim()
            Dim thread As New Thread(Sub()
                                         host = New Control()
                                         host.CreateControl()
                                         created.Set()
                                         Application.Run()
                                     End Sub)
            thread.SetApartmentState(ApartmentState.STA)
            thread.IsBackground = True
            thread.Start()
            created.Wait()
            ' Ends the UI thread before the test domain unloads, which would abort it in the middle of a paint.
            AddHandler AppDomain.CurrentDomain.DomainUnload, Sub()
                                                                 host.Invoke(Sub()
                                                                                 CloseAll()
                                                                                 Application.ExitThread()
                                                                             End Sub)
                                                                 thread.Join()
                                                             End Sub
        End If
        Return host
    End Function

    ''' <summary>Runs work on the UI thread and waits for it.</summary>
    Public Function Run(Of T)(work As Func(Of T)) As T
        Return CType(UiThread().Invoke(work), T)
    End Function

    Public Sub Run(work As Action)
        UiThread().Invoke(work)
    End Sub

    ''' <summary>Starts work on the UI thread without waiting, for a handler that opens a dialog.</summary>
    Public Sub Post(work As Action)
        UiThread().BeginInvoke(work)
    End Sub

    ''' <summary>
    ''' Does what a user does to start a handler that opens dialogs, lets answer deal with them, and
    ''' waits for the handler to end.
    ''' </summary>
    Public Sub Press(click As Action, answer As Action)
        Dim finished As New ManualResetEventSlim()
        Post(Sub()
                 Try
                     click()
                 Finally
                     finished.Set()
                 End Try
             End Sub)
        answer()
        If Not finished.Wait(15000) Then Throw New TimeoutException("The handler did not end.")
    End Sub

    Public Sub WaitUntil(condition As Func(Of Boolean), Optional seconds As Double = 15)
        Dim deadline As Date = Date.Now.AddSeconds(seconds)
        Do Until Run(condition)
            If Date.Now > deadline Then Throw New TimeoutException("The program did not get there in time.")
            Thread.Sleep(30)
        Loop
    End Sub

    ''' <summary>Waits for a shown form of this kind and returns it.</summary>
    Public Function Shown(Of F As Form)(Optional kind As String = Nothing) As F
        Dim found As F = Nothing
        WaitUntil(Function()
                      found = Application.OpenForms.OfType(Of F)().LastOrDefault(Function(x) x.Visible AndAlso (kind Is Nothing OrElse x.GetType().Name = kind))
                      Return found IsNot Nothing
                  End Function)
        Return found
    End Function

    Public Function IsShown(Of F As Form)() As Boolean
        Return Run(Function() Application.OpenForms.OfType(Of F)().Any(Function(x) x.Visible))
    End Function

    Public ReadOnly Property Settings As Boot_Animation_Previewer.My.MySettings
        Get
            Return Boot_Animation_Previewer.My.MySettings.Default
        End Get
    End Property

    ''' <summary>Disposes every open form, of this thread or another.</summary>
    Public Sub CloseAll()
        Application.OpenForms.Cast(Of Form)().ToList().ForEach(Sub(open) open.Dispose())
    End Sub

    ''' <summary>The program's main window, made anew through its default instance.</summary>
    Public Function NewStartForm() As StartForm
        Return Run(Function()
                       CloseAll()
                       Boot_Animation_Previewer.My.MyProject.Forms.StartForm = Nothing
                       Dim main As StartForm = Boot_Animation_Previewer.My.MyProject.Forms.StartForm
                       main.Show()
                       Return main
                   End Function)
    End Function

    ''' <summary>The main window with the settings at their defaults and no favorites.</summary>
    Public Function Fresh() As StartForm
        For Each setting As Configuration.SettingsProperty In Settings.Properties
            Settings(setting.Name) = ComponentModel.TypeDescriptor.GetConverter(setting.PropertyType).ConvertFromInvariantString(CStr(setting.DefaultValue))
        Next
        Settings.Save()
        If Directory.Exists(Anim.AppData) Then
            For Each favorites As String In Directory.GetFiles(Anim.AppData, "*.bff")
                File.Delete(favorites)
            Next
        End If
        Return NewStartForm()
    End Function

    ''' <summary>Closes the main window as Exit does and opens it again with the settings on disk.</summary>
    Public Function Restart(main As StartForm) As StartForm
        Run(Sub() main.ExitToolStripMenuItem.PerformClick())
        Settings.Reload()
        Return NewStartForm()
    End Function

    ''' <summary>Chooses a zip on the zip tab; then answers what the check says, when it says something.</summary>
    Public Sub ChooseZip(main As StartForm, zip As String, Optional answer As Action = Nothing)
        Run(Sub() Click(main.PictureBox2))
        Press(Sub() main.btnChooseZip.PerformClick(),
              Sub()
                  Choose(zip)
                  If answer IsNot Nothing Then answer()
              End Sub)
    End Sub

    ''' <summary>Raises a control's event through its protected handler (OnClick, OnDragDrop, ...), as the system does.</summary>
    Public Sub Raise(target As Control, handler As String, e As EventArgs)
        GetType(Control).GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(target, {e})
    End Sub

    ''' <summary>Clicks a control, as the mouse does, where a Button's PerformClick would not reach.</summary>
    Public Sub Click(target As Control)
        Raise(target, "OnClick", EventArgs.Empty)
    End Sub

    Private Function Field(owner As Object, name As String) As Object
        Dim type As Type = owner.GetType()
        Do Until type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance) IsNot Nothing
            type = type.BaseType
        Loop
        Return type.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(owner)
    End Function

    ''' <summary>Picks a path in the file or folder dialog that is open, or cancels it when path is Nothing.</summary>
    Public Sub Choose(path As String)
        Dim dialog As Form = Shown(Of Form)("DialogForm")
        dialog.Invoke(Sub()
                          Dim owner As Object = Field(dialog, "owner")
                          If path Is Nothing Then
                              CType(Field(owner, "cancelButton"), Button).PerformClick()
                          ElseIf TypeOf owner Is FolderBrowserDialog Then
                              CType(owner, FolderBrowserDialog).SelectedPath = path
                              CType(Field(owner, "okButton"), Button).PerformClick()
                          Else
                              CType(Field(owner, "fileNameComboBox"), ComboBox).Text = path
                              CType(Field(owner, "openSaveButton"), Button).PerformClick()
                          End If
                      End Sub)
    End Sub

    ''' <summary>Answers the message box that is open with one of its buttons and returns its text.</summary>
    Public Function Answer(button As String) As String
        Dim box As Form = Shown(Of Form)("MessageBoxForm")
        Return CStr(box.Invoke(Function()
                                   CType(Field(box, "buttons"), Button()).First(Function(b) b IsNot Nothing AndAlso b.Text = button).PerformClick()
                                   Return Field(box, "msgbox_text")
                               End Function))
    End Function
End Module
