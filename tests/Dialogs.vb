Imports System.IO
Imports System.Reflection

' The forms share Windows Forms' one message loop per thread, so the tests run one at a time.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Answers the dialogs that the programs open, the way a user does: it reads them, types into
''' them and presses their buttons, inside the dialog's own message loop.
''' </summary>
Friend Module Dialogs

    Friend ReadOnly Folder As String = Directory.CreateDirectory(Path.Combine(Path.GetTempPath(), "vbforms-tests", Guid.NewGuid().ToString())).FullName

    ''' <summary>Runs act; the first modal dialog that opens meanwhile, of the given kind if any, is handed to answer.</summary>
    Sub Answering(answer As Action(Of Form), act As Action, Optional kind As String = Nothing)
        Dim failure As Exception = Nothing
        Dim timer As New Timer With {.Interval = 50}
        AddHandler timer.Tick,
            Sub()
                Dim dialog = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) f.Modal AndAlso f.Visible AndAlso (kind Is Nothing OrElse f.GetType().Name = kind))
                If dialog Is Nothing Then Return
                timer.Stop()
                Try
                    answer(dialog)
                Catch ex As Exception
                    failure = ex
                    dialog.Close()
                End Try
            End Sub
        timer.Start()
        Try
            act()
        Finally
            timer.Dispose()
        End Try
        If failure IsNot Nothing Then Throw New Exception("Answering the dialog failed", failure)
    End Sub

    Function Find(Of T As Control)(root As Control, match As Func(Of T, Boolean)) As T
        For Each child As Control In root.Controls
            Dim hit = TryCast(child, T)
            If hit IsNot Nothing AndAlso match(hit) Then Return hit
            hit = Find(child, match)
            If hit IsNot Nothing Then Return hit
        Next
        Return Nothing
    End Function

    ''' <summary>
    ''' Presses a dialog's button. Mono's file dialog draws picture thumbnails on a thread of its own
    ''' that, inside a lock, waits for this thread; closing the dialog takes that lock too. So the
    ''' lock is taken here first, as soon as the thread is out of it.
    ''' </summary>
    Sub Press(dialog As Form, text As String)
        Dim view = Find(Of Control)(dialog, Function(c) c.GetType().Name = "MWFFileView")
        Dim thumbnails = view?.GetType().GetField("thumbCreator", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(view)
        Dim thumbnailLock = If(thumbnails?.GetType().GetField("lockobject", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(thumbnails), New Object)
        Do Until Threading.Monitor.TryEnter(thumbnailLock)
            Application.DoEvents()
        Loop
        Try
            Find(Of Button)(dialog, Function(b) b.Text = text).PerformClick()
        Finally
            Threading.Monitor.Exit(thumbnailLock)
        End Try
    End Sub

    ''' <summary>Types a path into a file dialog's "File name:" box and presses its button.</summary>
    Sub ChooseFile(dialog As Form, path As String, button As String)
        Find(Of ComboBox)(dialog, Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = path
        Press(dialog, button)
    End Sub

    ''' <summary>Runs act, reads the message box that it opens and presses the box's OK.</summary>
    Function MessageOf(act As Action) As String
        Dim message As String = Nothing
        Answering(Sub(box)
                      message = CStr(box.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(box))
                      Press(box, "OK")
                  End Sub, act, "MessageBoxForm")
        Return message
    End Function

    ''' <summary>Raises an event as Windows Forms does when the user acts: through its protected On method.</summary>
    Sub Raise(target As Control, onMethod As String, e As EventArgs)
        target.GetType().GetMethod(onMethod, BindingFlags.NonPublic Or BindingFlags.Instance, Nothing, {e.GetType()}, Nothing).Invoke(target, {e})
    End Sub

End Module
