Imports System.Reflection
Imports System.Windows.Forms
Imports DocSearcsql

''' <summary>
''' AppTests.exe as a program of its own (WizardTests starts it, since 完了 ends the process that it
''' runs in, with the SQL Server host as args(0)): the program as it starts, its set-up wizard gone
''' through from the first screen to 完了 with every default folder. The run that 完了 starts anew
''' (same args) writes its PID, logs in as admin / admin and leaves a mark once the main screen is reached.
''' </summary>
Public Module WizardRun
    Public Sub Main(args As String())
        Dim ini = Environment.GetFolderPath(Environment.SpecialFolder.ApplicationData) & "/Fenvibex/docsearchsqldb/ini/"
        Dim restarted = File.Exists(ini & "SystemCtl.ini")
        If restarted Then File.WriteAllText(ini & "restarted.pid", CStr(Process.GetCurrentProcess().Id))
        Dialogs.Watch()
        Dim clicked As New HashSet(Of Form)
        Dim tm As New Timer With {.Interval = 200}
        AddHandler tm.Tick, Sub()
                                Dim f = Application.OpenForms.Cast(Of Form).LastOrDefault(Function(x) x.Visible)
                                If TypeOf f Is Frm_Syslogin AndAlso clicked.Add(f) Then
                                    CType(f, Frm_Syslogin).txb_loginID.Text = "admin"
                                    CType(f, Frm_Syslogin).txb_Passwd.Text = "admin"
                                    NextStep(f, "btn_Login")
                                End If
                                If restarted AndAlso TypeOf f Is Frm_main AndAlso CType(f, Frm_main).ErrMsg1.Text = "" AndAlso File.Exists(ini & "currentlogin.ini") Then
                                    File.WriteAllText(ini & "restarted", "")
                                    End
                                End If
                                If TypeOf f Is frm_envstep1 OrElse TypeOf f Is Frm_envstep2 OrElse TypeOf f Is frm_envstep3 OrElse TypeOf f Is frm_envstep4 Then
                                    If clicked.Add(f) Then NextStep(f, "btn_Next")
                                End If
                                If TypeOf f Is Frm_envstep5 Then
                                    tm.Stop()
                                    Dim s5 = CType(f, Frm_envstep5)
                                    s5.txb_SQLServerHostName.Text = args(0)
                                    Dim click As New MouseEventArgs(MouseButtons.Left, 1, 0, 0, 0)
                                    For Each name In {"btn_Set_m_MouseClick", "btn_End_m_MouseClick"}
                                        GetType(Frm_envstep5).GetMethod(name, BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(s5, {s5, click})
                                    Next
                                End If
                            End Sub
        tm.Start()
        Call New DocSearcsql.My.MyApplication().Run(args)
    End Sub

    Private Sub NextStep(f As Form, buttonName As String)
        f.BeginInvoke(New MethodInvoker(AddressOf CType(f.Controls.Find(buttonName, True)(0), Button).PerformClick))
    End Sub
End Module
