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

    Function ConfigFile() As String
        Return GetAppPath() & "MultiReplace.cfg"
    End Function

    ''' <summary>
    ''' Runs act while a timer answers each modal window it opens: a message box is closed and its
    ''' text kept, a dlgSameFileName gets the next of the given buttons clicked.
    ''' </summary>
    Function Answering(ByVal act As Action, ByVal ParamArray buttons() As String) As List(Of String)
        Dim seen As New List(Of String)
        Dim pending As New Queue(Of String)(buttons)
        Dim t As New Timer With {.Interval = 100}
        AddHandler t.Tick, Sub()
                               For Each f As Form In Application.OpenForms
                                   If TypeOf f Is dlgSameFileName AndAlso f.Visible Then
                                       seen.Add(CType(f, dlgSameFileName).Label1.Text)
                                       CType(f.Controls(pending.Dequeue()), Button).PerformClick()
                                       Exit For
                                   ElseIf f.GetType().Name = "MessageBoxForm" AndAlso f.Visible Then
                                       seen.Add(String.Join(vbLf, From fi In f.GetType().GetFields(Reflection.BindingFlags.NonPublic Or Reflection.BindingFlags.Instance)
                                                                  Where fi.FieldType Is GetType(String) Select CStr(fi.GetValue(f))))
                                       f.Close()
                                       Exit For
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
