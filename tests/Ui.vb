Imports System.Reflection
Imports System.Threading

''' <summary>
''' Runs test code on one UI thread, the thread that owns the program's default form instances
''' (My.Forms keeps them per thread), and answers the modal boxes that a path shows.
''' </summary>
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

Public Module Ui

    Private ReadOnly started As New ManualResetEvent(False)
    Private uiThread As Thread
    Private marshal As Control
    Private ReadOnly answers As New Queue(Of Func(Of Form, Boolean))
    Private WithEvents dialogTimer As System.Windows.Forms.Timer

    ''' <summary>The texts of the message boxes shown since the last Reset.</summary>
    Public ReadOnly Property Shown As New List(Of String)

    Private Sub EnsureStarted()
        SyncLock started
            If uiThread IsNot Nothing Then Return
            uiThread = New Thread(Sub()
                                      marshal = New Control()
                                      marshal.CreateControl()
                                      Dim unused = marshal.Handle
                                      dialogTimer = New System.Windows.Forms.Timer With {.Interval = 50}
                                      dialogTimer.Start()
                                      started.Set()
                                      Application.Run()
                                  End Sub)
            AddHandler AppDomain.CurrentDomain.DomainUnload, AddressOf Beenden
            uiThread.SetApartmentState(ApartmentState.STA)
            uiThread.IsBackground = True
            uiThread.Start()
        End SyncLock
        started.WaitOne()
    End Sub

    ''' <summary>
    ''' Ends the UI thread before the test domain is unloaded, its forms disposed, so that no paint
    ''' or finaliser of theirs runs while the domain goes.
    ''' </summary>
    Private Sub Beenden(ByVal sender As Object, ByVal e As EventArgs)
        If uiThread Is Nothing OrElse Not uiThread.IsAlive Then Return
        marshal.BeginInvoke(New MethodInvoker(Sub()
                                                  dialogTimer.Stop()
                                                  For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
                                                      f.Dispose()
                                                  Next
                                                  Application.ExitThread()
                                              End Sub))
        uiThread.Join(10000)
    End Sub

    ''' <summary>Runs the action on the UI thread and rethrows what it throws.</summary>
    Public Sub Run(ByVal action As Action)
        EnsureStarted()
        Dim failure As Exception = Nothing
        marshal.Invoke(New MethodInvoker(Sub()
                                             Try
                                                 action()
                                             Catch ex As Exception
                                                 failure = ex
                                             End Try
                                             ' Finalisers run now, while this thread waits: under Mono,
                                             ' libgdiplus frees fonts there and must not race the window
                                             ' thread's use of fontconfig.
                                             GC.Collect()
                                             GC.WaitForPendingFinalizers()
                                         End Sub))
        If failure IsNot Nothing Then Throw New TargetInvocationException(failure.Message, failure)
    End Sub

    Public Function Run(Of T)(ByVal func As Func(Of T)) As T
        Dim result As T
        Run(Sub() result = func())
        Return result
    End Function

    ''' <summary>
    ''' The main window, loaded as the program loads it at its start, with the given command line
    ''' (the runner's own arguments are not the program's).
    ''' </summary>
    Public Function Hauptfenster(ByVal ParamArray args As String()) As Energieprofil.Mainform
        Return Run(Function()
                       Dim app = Energieprofil.My.MyProject.Application
                       GetType(Microsoft.VisualBasic.ApplicationServices.ConsoleApplicationBase).
                           GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).
                           SetValue(app, New System.Collections.ObjectModel.ReadOnlyCollection(Of String)(args))
                       Dim f = Energieprofil.My.MyProject.Forms.Mainform
                       If Not f.Visible Then f.Show()
                       Application.DoEvents()
                       Return f
                   End Function)
    End Function

    ''' <summary>Datei › Neu, answering its save prompt with No if it asks; on the UI thread.</summary>
    Public Sub Neu(ByVal f As Energieprofil.Mainform)
        Answer(DialogResult.No)
        f.MenuItemNeu.PerformClick()
        Reset()
    End Sub

    ''' <summary>
    ''' An answer for Mono's file dialog: types the path into its name box and presses Open/Save.
    ''' A save prompt before it is answered with No.
    ''' </summary>
    Public Function Datei(ByVal pfad As String) As Func(Of Form, Boolean)
        Return Function(d As Form) As Boolean
                   If MessageText(d) IsNot Nothing Then
                       d.DialogResult = DialogResult.No
                       Return True
                   End If
                   Dim owner = d.GetType().GetField("owner", BindingFlags.NonPublic Or BindingFlags.Instance)
                   If owner Is Nothing Then Return False
                   Dim dlg = owner.GetValue(d)
                   Dim feld = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dlg)
                   CType(feld("fileNameComboBox"), ComboBox).Text = pfad
                   CType(feld("openSaveButton"), Button).PerformClick()
                   Return True
               End Function
    End Function

    ''' <summary>Answers the next modal box with the given result (message boxes and dialogs).</summary>
    Public Sub Answer(ByVal result As DialogResult)
        Answer(Function(f)
                   f.DialogResult = result
                   Return True
               End Function)
    End Sub

    ''' <summary>Hands the next modal form to the handler; True when it was dealt with.</summary>
    Public Sub Answer(ByVal handler As Func(Of Form, Boolean))
        SyncLock answers
            answers.Enqueue(handler)
        End SyncLock
    End Sub

    ''' <summary>Forgets unused answers and the texts seen.</summary>
    Public Sub Reset()
        SyncLock answers
            answers.Clear()
        End SyncLock
        Shown.Clear()
    End Sub

    ''' <summary>The text of a message box form, else Nothing.</summary>
    Public Function MessageText(ByVal f As Form) As String
        If f.GetType().Name <> "MessageBoxForm" Then Return Nothing
        Dim field = f.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance)
        Return CStr(field.GetValue(f))
    End Function

    Private Sub dialogTimer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles dialogTimer.Tick
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToList()
            If Not f.Modal OrElse Not f.Visible Then Continue For
            Dim text = MessageText(f)
            If text IsNot Nothing AndAlso Not Shown.Contains(text) Then Shown.Add(text)
            Dim handler As Func(Of Form, Boolean) = Nothing
            SyncLock answers
                If answers.Count > 0 Then handler = answers.Dequeue()
            End SyncLock
            If handler Is Nothing Then
                ' An unexpected box: close it so that the test fails on its assertions, not by hanging.
                If text IsNot Nothing Then Shown.Add("UNERWARTET: " & text)
                f.DialogResult = DialogResult.Cancel
            ElseIf Not handler(f) Then
                f.DialogResult = DialogResult.Cancel
            End If
            Return
        Next
    End Sub

End Module
