Imports System.Collections.Concurrent
Imports System.Runtime.ExceptionServices
Imports System.Threading
Imports RG.KelimeKelimeKuranMeali

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' What every test stands on: one thread for all forms (Mono keeps a window's messages on the thread
''' that made it) and a fresh copy of the shipped data files for Commander to read and write.
''' </summary>
Friend Module Ortam

    Private ReadOnly jobs As New BlockingCollection(Of Action)
    Private ReadOnly formThread As Thread = StartFormThread()

    Private Function StartFormThread() As Thread
        Dim t As New Thread(Sub()
                                For Each job As Action In jobs.GetConsumingEnumerable()
                                    job()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        Return t
    End Function

    ''' <summary>
    ''' Runs the body on the form thread, then throws again whatever it threw.
    ''' </summary>
    Public Sub OnUi(ByVal body As Action)
        Dim failure As ExceptionDispatchInfo = Nothing
        Using done As New ManualResetEventSlim
            jobs.Add(Sub()
                         Try
                             body()
                         Catch ex As Exception
                             failure = ExceptionDispatchInfo.Capture(ex)
                         End Try
                         done.Set()
                     End Sub)
            done.Wait()
        End Using
        If failure IsNot Nothing Then failure.Throw()
    End Sub

    ''' <summary>
    ''' Points Commander's files at a new folder holding the shipped dbMeal.xml, dtSbj.xml and
    ''' dtKey.xml, and a dtRSS.xml made from the template with the given settings put in.
    ''' </summary>
    Public Function NewDataFolder(Optional ByVal name As String = "", Optional ByVal mail As String = "",
                                  Optional ByVal matbaa As Integer = 0) As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "kkkm-" & Guid.NewGuid().ToString("N")) & Path.DirectorySeparatorChar
        Directory.CreateDirectory(folder)
        For Each dataFile As String In Directory.GetFiles(Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "data"))
            File.Copy(dataFile, folder & Path.GetFileName(dataFile))
        Next
        Commander.FileRSS = folder & "dtRSS.xml"
        Commander.fileMeal = folder & "dbMeal.xml"
        Commander.FileSubj = folder & "dtSbj.xml"
        Commander.FileKey = folder & "dtKey.xml"
        Commander.FileCSS = folder & "MyStyles.css"
        Commander.CreateBlankDtRSS()
        File.WriteAllText(Commander.FileRSS, File.ReadAllText(Commander.FileRSS).
            Replace("<FrxName></FrxName>", "<FrxName>" & name & "</FrxName>").
            Replace("<FrxMail></FrxMail>", "<FrxMail>" & mail & "</FrxMail>").
            Replace("<FrxMatbaa>0</FrxMatbaa>", "<FrxMatbaa>" & matbaa & "</FrxMatbaa>"))
        Return folder
    End Function

    ''' <summary>
    ''' A new main form, the program's own My.Forms instance, made without being shown: its Load is
    ''' where the activation check runs, and the tests begin behind it. The tree gets its window so
    ''' that choosing a node raises AfterSelect as on screen.
    ''' </summary>
    Public Function Explorer() As MainExplorer
        Global.RG.KelimeKelimeKuranMeali.My.MyProject.Forms.MainExplorer = Nothing
        Dim form As MainExplorer = Global.RG.KelimeKelimeKuranMeali.My.MyProject.Forms.MainExplorer
        form.TreeView.Handle.ToString()
        Return form
    End Function

    ''' <summary>
    ''' A new main form shown as the program shows it: its Load makes the settings and, with no code
    ''' stored, hides the menus and opens the registration dialog, which is cancelled here.
    ''' </summary>
    Public Function ShownExplorer() As MainExplorer
        Dim form As MainExplorer = Explorer()
        WhenOpen(Of LoginForm1)(Sub(dialog) dialog.Cancel.PerformClick())
        form.Show()
        Return form
    End Function

    ''' <summary>
    ''' Lets the modal dialog of type T that the next step opens be checked and closed: every tenth of
    ''' a second a timer looks for it among the open forms and hands it to the given step.
    ''' </summary>
    Public Function WhenOpen(Of T As Form)(ByVal check As Action(Of T)) As System.Windows.Forms.Timer
        Dim timer As New System.Windows.Forms.Timer With {.Interval = 100}
        AddHandler timer.Tick, Sub()
                                   For Each open As Form In Application.OpenForms
                                       If TypeOf open Is T Then
                                           timer.Stop()
                                           check(DirectCast(open, T))
                                           Exit For
                                       End If
                                   Next
                               End Sub
        timer.Start()
        Return timer
    End Function

End Module
