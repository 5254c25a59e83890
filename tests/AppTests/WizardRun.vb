Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' AppTests.exe as a program of its own (WizardTests starts it, since 完了 ends the process that it
''' runs in): the program as it starts, its set-up wizard filled in step by step from the first
''' screen to 完了. The run that 完了 starts anew finds SystemCtl.ini written and leaves a mark.
''' </summary>
Public Module WizardRun
    Public Sub Main(args As String())
        Dim ini = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Fenvibex/docsearchsqldb/ini/"
        If File.Exists(ini & "SystemCtl.ini") Then
            File.WriteAllText(ini & "restarted", "")
            Return
        End If
        Dim d = args(0)
        Dialogs.Watch()
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
                                If TypeOf f Is frm_envstep1 Then NextStep(f, CType(f, frm_envstep1).txb_envfolder, d & "/env")
                                If TypeOf f Is Frm_envstep2 Then NextStep(f, CType(f, Frm_envstep2).txb_logfolder, d & "/log")
                                If TypeOf f Is frm_envstep3 Then NextStep(f, CType(f, frm_envstep3).txb_Datafolder, d & "/data")
                                If TypeOf f Is frm_envstep4 Then NextStep(f, CType(f, frm_envstep4).txb_StorageRootPath, d & "/root")
                                If TypeOf f Is Frm_envstep5 Then
                                    tm.Stop()
                                    Dim s5 = CType(f, Frm_envstep5)
                                    s5.txb_Scanfolder.Text = d & "/scan"
                                    s5.txb_BackUpRootPath.Text = d & "/backup"
                                    Dim click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
                                    For Each name In {"btn_Set_m_MouseClick", "btn_End_m_MouseClick"}
                                        GetType(Frm_envstep5).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s5, {s5, click})
                                    Next
                                End If
                            End Sub
        tm.Start()
        Call New DocSearcsql.My.MyApplication().Run(args)
    End Sub

    Private Sub NextStep(f As Form, box As TextBox, folder As String)
        If box.Text = folder Then Return
        box.Text = folder
        f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find("btn_Next", True)(0), Button).PerformClick))
    End Sub
End Module
