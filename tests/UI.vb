Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs each test on one thread, where the program's default instance of Main lives, and answers
''' the dialogs that the program opens.
''' </summary>
Module UI
    Private ReadOnly work As New BlockingCollection(Of Action)
    Private ReadOnly loopThread As Thread = StartLoop()

    Private Function StartLoop() As Thread
        Dim t As New Thread(Sub()
                                For Each a As Action In work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        Return t
    End Function

    ''' <summary>Runs body on the UI thread and rethrows what it throws.</summary>
    Sub Run(body As Action)
        Dim err As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim done As New ManualResetEventSlim()
        work.Add(Sub()
                     Try
                         body()
                     Catch ex As Exception
                         err = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                     End Try
                     done.Set()
                 End Sub)
        done.Wait()
        If err IsNot Nothing Then err.Throw()
    End Sub

    ''' <summary>A new default instance of Main, shown, so that Main_Load has run.</summary>
    Function Start() As Main
        My.Forms.Main = Nothing
        Dim f As Main = My.Forms.Main
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Private ReadOnly replies As New Queue(Of Action(Of Form))
    Private answerer As Windows.Forms.Timer

    ''' <summary>
    ''' Answers the next modal dialogs that the program opens, one reply each, in order.
    ''' </summary>
    Sub Answer(ParamArray r() As Action(Of Form))
        For Each x In r
            replies.Enqueue(x)
        Next
        If answerer Is Nothing Then
            answerer = New Windows.Forms.Timer() With {.Interval = 100}
            AddHandler answerer.Tick, Sub()
                                          For Each f As Form In Application.OpenForms
                                              If f.Modal AndAlso f.Visible AndAlso replies.Count > 0 Then
                                                  replies.Dequeue()(f)
                                                  Exit For
                                              End If
                                          Next
                                      End Sub
        End If
        answerer.Start()
    End Sub

    ''' <summary>Closes a message box or preview with this result.</summary>
    Function Press(result As DialogResult) As Action(Of Form)
        Return Sub(f) f.DialogResult = result
    End Function

    ''' <summary>Types a path into a file dialog's name box and confirms it.</summary>
    Function TypeFile(dialog As FileDialog, path As String) As Action(Of Form)
        Return Sub(f)
                   Dim field = Function(n As String) GetType(FileDialog).GetField(n, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(dialog)
                   CType(field("fileNameComboBox"), ComboBox).Text = path
                   CType(field("openSaveButton"), Button).PerformClick()
               End Sub
    End Function

    ''' <summary>A new empty folder.</summary>
    Function NewFolder() As String
        Return IO.Directory.CreateDirectory(IO.Path.Combine(IO.Path.GetTempPath(), "apptest" & Guid.NewGuid().ToString("N"))).FullName
    End Function

    ''' <summary>Writes a w by h picture in the format its extension names, and returns its path.</summary>
    Function Picture(path As String, w As Integer, h As Integer) As String
        IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(path))
        Using b As New Bitmap(w, h)
            Graphics.FromImage(b).Clear(Color.SteelBlue)
            b.Save(path, If(path.EndsWith(".png"), Imaging.ImageFormat.Png, Imaging.ImageFormat.Jpeg))
        End Using
        Return path
    End Function

    ''' <summary>A private field of the program's, such as Main's aPD.</summary>
    Function Field(o As Object, name As String) As Object
        Return o.GetType().GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(o)
    End Function

    ''' <summary>Raises a control's event as a user's action would, e.g. Raise(box, "Click", args).</summary>
    Sub Raise(c As Object, name As String, e As EventArgs)
        c.GetType().GetMethod("On" & name, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(c, {e})
    End Sub
End Module
