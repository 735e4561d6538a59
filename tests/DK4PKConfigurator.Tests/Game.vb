Imports System.Collections.Concurrent
Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one thread, as the program does, over a stand-in game folder.
''' </summary>
Module Game
    Public ReadOnly Folder As String = Path.Combine(Path.GetTempPath(), "dk4pk-tests-" & Process.GetCurrentProcess().Id)
    Private ReadOnly Work As New BlockingCollection(Of Action)
    Private Started As Boolean

    Sub New()
        Dim t As New Thread(Sub()
                                For Each a As Action In Work.GetConsumingEnumerable()
                                    a()
                                Next
                            End Sub)
        t.IsBackground = True
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
    End Sub

    ''' <summary>
    ''' Runs body on the forms' thread, after the program has started on the stand-in folder.
    ''' </summary>
    Sub Run(ByVal body As Action)
        Dim err As Exception = Nothing
        Using done As New ManualResetEventSlim()
            Work.Add(Sub()
                         Try
                             If Not Started Then
                                 ' The program turns visual styles on before its first form; Mono's ListView draws groups only then.
                                 Application.EnableVisualStyles()
                                 GameFolder.GameFolder.Make(Folder)
                                 File.WriteAllText(Path.Combine(DK4PK_Configurator.My.MyProject.Application.Info.DirectoryPath, "gamepath.txt"), Folder)
                                 Main.Show()
                                 Started = True
                             End If
                             body()
                         Catch ex As Exception
                             err = ex
                         Finally
                             done.Set()
                         End Try
                     End Sub)
            done.Wait()
        End Using
        If err IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(err).Throw()
    End Sub

    Function Main() As Main
        Return DK4PK_Configurator.My.MyProject.Forms.Main
    End Function

    Function WorldPath(ByVal w As Integer) As String
        Return Path.Combine(Folder, "World" & w & ".dll")
    End Function

    ''' <summary>
    ''' Writes a fresh stand-in World file and loads it through the 读盘 menu.
    ''' </summary>
    Sub Load(ByVal w As Integer)
        File.WriteAllBytes(WorldPath(w), GameFolder.GameFolder.World(w))
        If w = 0 Then Main.Load_0.PerformClick() Else Main.Load_1.PerformClick()
    End Sub

    ''' <summary>
    ''' Selects and focuses the list row of record id, which opens the view's editor on it.
    ''' </summary>
    Function SelectRow(ByVal id As Integer) As ListViewItem
        Dim it As ListViewItem = Main.ListView.Items(id.ToString)
        it.Selected = True
        ' As a user's click does; under visual styles Mono moves FocusedItem elsewhere when Focused is set on a grouped list.
        Main.ListView.FocusedItem = it
        Return it
    End Function

    ''' <summary>
    ''' Raises a control's event through its protected On... method, as Windows would.
    ''' </summary>
    Sub Raise(ByVal c As Control, ByVal name As String, ByVal e As EventArgs)
        c.GetType().GetMethod(name, BindingFlags.Instance Or BindingFlags.NonPublic, Nothing, New Type() {e.GetType()}, Nothing).Invoke(c, New Object() {e})
    End Sub

    Sub Drag(ByVal c As Control, ByVal dx As Integer, ByVal dy As Integer)
        Raise(c, "OnMouseDown", New MouseEventArgs(MouseButtons.Left, 1, 4, 4, 0))
        Raise(c, "OnMouseMove", New MouseEventArgs(MouseButtons.Left, 0, 4 + dx, 4 + dy, 0))
        Raise(c, "OnMouseUp", New MouseEventArgs(MouseButtons.Left, 1, 4 + dx, 4 + dy, 0))
    End Sub

    ''' <summary>
    ''' Runs action, which opens a modal window, and hands that window to onShown while it is open.
    ''' onShown must close it.
    ''' </summary>
    Sub WhileModal(ByVal action As Action, ByVal onShown As Action(Of Form))
        Dim t As New Windows.Forms.Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If f.Modal AndAlso f.Visible Then
                                       t.Stop()
                                       onShown(f)
                                       Exit For
                                   End If
                               Next
                           End Sub
        t.Start()
        action()
        t.Dispose()
    End Sub

    Function Record(ByVal w As Integer, ByVal offset As Integer, ByVal length As Integer) As Byte()
        Dim b() As Byte = File.ReadAllBytes(WorldPath(w))
        Return b.Skip(offset).Take(length).ToArray()
    End Function
End Module
