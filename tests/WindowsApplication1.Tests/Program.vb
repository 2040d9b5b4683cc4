<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the program as it joins its parts: the default FrmMain instance and its dialogs.
''' </summary>
Module Program
    ''' <summary>A new default FrmMain, shown as the program shows it, so its Load runs.</summary>
    Function NewMain() As FrmMain
        Global.WindowsApplication1.My.MyProject.Forms.FrmMain = Nothing
        Dim f As FrmMain = Global.WindowsApplication1.My.MyProject.Forms.FrmMain
        f.Show()
        Application.DoEvents()
        Return f
    End Function

    Function Main() As FrmMain
        Return Global.WindowsApplication1.My.MyProject.Forms.FrmMain
    End Function

    ''' <summary>A new main window with no settings file (so every option at its default) and this list.</summary>
    Function Ready(ByVal listText As String) As FrmMain
        File.Delete(ConfigFile())
        Dim f = NewMain()
        f.txtReplaceList.Text = listText
        Return f
    End Function

    ''' <summary>Drops the paths on the form: its DragDrop gets a FileDrop data object.</summary>
    Sub Drop(ByVal f As FrmMain, ByVal ParamArray paths() As String)
        Dim e As New DragEventArgs(New DataObject(DataFormats.FileDrop, paths), 0, 0, 0, DragDropEffects.Copy, DragDropEffects.Copy)
        GetType(Control).GetMethod("OnDragDrop", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).Invoke(f, {e})
    End Sub

    Function Scratch() As String
        Dim d = Path.Combine(Path.GetTempPath(), "mrtest" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(d)
        Return d & "/"
    End Function

    Function Rename() As frmRename
        Return Global.WindowsApplication1.My.MyProject.Forms.frmRename
    End Function

    Function frmTabNameForm() As frmTabName
        Return Global.WindowsApplication1.My.MyProject.Forms.frmTabName
    End Function

    Function ConfigFile() As String
        Return GetAppPath() & "MultiReplace.cfg"
    End Function

    ''' <summary>
    ''' Runs act while a timer answers each modal window it opens: a message box has its text kept
    ''' and its first button (OK) clicked, a dlgSameFileName gets the next of the given buttons.
    ''' </summary>
    Function Answering(ByVal act As Action, ByVal ParamArray buttons() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim pending As New Queue(Of String)(buttons)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
                                   If TypeOf f Is dlgSameFileName AndAlso f.Visible Then
                                       seen.Add(CType(f, dlgSameFileName).Label1.Text)
                                       CType(f.Controls(pending.Dequeue()), Button).PerformClick()
                                   ElseIf f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       seen.Add(CStr(f.GetType().GetField("msgbox_text", Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance).GetValue(f)))
                                       CType(f.Controls(0), Button).PerformClick()
                                   End If
                               Next
                           End Sub
        t.Start()
        Try
            act()
        Finally
            t.Stop()
            t.Dispose()
        End Try
        Return seen
    End Function
End Module
