Imports System.Reflection
Imports System.Threading

' The tests share one window thread, so they run one after another.
<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs every test on one thread with a message loop, as the program's own windows run, and
''' answers the message boxes that the program shows.
''' </summary>
Module Pomocník

    Private ovladač As Control
    Private chybaOken As Exception

    ''' <summary>The program's folder and the user's notes folder in it.</summary>
    Public Složka, Uživatel As String

    Sub NaVlákněOken(ByVal akce As Action)
        If ovladač Is Nothing Then
            Dim připraven As New ManualResetEvent(False)
            Dim vlákno As New Thread(Sub()
                                         Try
                                             ovladač = New Control
                                             ovladač.CreateControl()
                                         Catch ex As Exception
                                             chybaOken = ex
                                         End Try
                                         připraven.Set()
                                         Application.Run()
                                     End Sub)
            vlákno.SetApartmentState(ApartmentState.STA)
            vlákno.IsBackground = True
            vlákno.Start()
            připraven.WaitOne()
        End If
        If chybaOken IsNot Nothing Then Throw New InvalidOperationException("Windows Forms could not start", chybaOken)
        Dim chyba As Exception = Nothing
        ovladač.Invoke(Sub()
                           Try
                               akce()
                           Catch ex As Exception
                               chyba = ex
                           End Try
                       End Sub)
        If chyba IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(chyba).Throw()
    End Sub

    ''' <summary>
    ''' A clean data folder beside the program with the note Práce\Nákup.rtf, the given set.ini
    ''' lines, and a fresh main window started with the given argument (an .rtf one is taken
    ''' within the user's folder).
    ''' </summary>
    Function Spustit(ByVal argument As String, ByVal ParamArray nastavení As String()) As Form1
        App.Forms.Form1 = Nothing
        Dim okno As Form1 = App.Forms.Form1
        Složka = okno.apppath.Replace("\", "/")
        Uživatel = Složka & App.User.Name.Replace("\", "/") & "/"
        For Each adresář As String In {Složka & App.User.Name.Split("\"c)(0), Složka & "Backup"}
            If Directory.Exists(adresář) Then Directory.Delete(adresář, True)
        Next
        File.Delete(Složka & "styles.ini")
        File.WriteAllLines(Složka & "set.ini", nastavení)
        Directory.CreateDirectory(Uživatel & "Práce")
        File.WriteAllText(Uživatel & "Práce/Nákup.rtf", "{\rtf1\ansi Mleko a chleba, mleko\par}")
        If argument.EndsWith(".rtf") Then argument = Uživatel & argument
        GetType(ApplicationServices.ConsoleApplicationBase).GetProperty("InternalCommandLine", BindingFlags.NonPublic Or BindingFlags.Instance).SetValue(App.Application, New ObjectModel.ReadOnlyCollection(Of String)(If(argument = "", {}, {argument})))
        okno.Show()
        Application.DoEvents()
        Return okno
    End Function

    Sub Čekat(ByVal podmínka As Func(Of Boolean))
        Dim konec As Date = Now.AddSeconds(15)
        While Not podmínka() AndAlso Now < konec
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
    End Sub

    Function Zálohy() As String()
        Return If(Directory.Exists(Složka & "Backup/" & App.User.Name.Replace("\", "/")), Directory.GetFiles(Složka & "Backup/" & App.User.Name.Replace("\", "/")), {})
    End Function

    ''' <summary>
    ''' Runs akce while a timer answers each message box with the button odpověď (or OK) and
    ''' hands an options window that opens to práce, then closes it. Returns the messages shown.
    ''' </summary>
    Function Zprávy(ByVal odpověď As String, ByVal akce As Action, Optional ByVal práce As Action(Of form2) = Nothing) As List(Of String)
        Dim texty As New List(Of String)
        Dim chyba As Exception = Nothing
        Dim hotovo As Boolean = False
        Dim zodpovězené As New HashSet(Of Form)
        Dim hodiny As New Windows.Forms.Timer With {.Interval = 50}
        AddHandler hodiny.Tick, Sub()
                                    For Each okno As Form In Application.OpenForms.Cast(Of Form).Where(Function(o) o.Visible).ToList()
                                        If okno.GetType().Name = "MessageBoxForm" AndAlso zodpovězené.Add(okno) Then
                                            texty.Add(CStr(okno.GetType().GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(okno)))
                                            okno.Controls.OfType(Of Button).First(Function(b) b.Text = odpověď Or b.Text = "OK").PerformClick()
                                        End If
                                    Next
                                    ' Mono's OpenForms may miss a form whose handle was made anew (Opacity), so
                                    ' the options window is taken from the program's default instance.
                                    Dim možnosti As form2 = App.Forms.m_form2
                                    If práce IsNot Nothing AndAlso možnosti IsNot Nothing AndAlso možnosti.Visible AndAlso Not hotovo Then
                                        hotovo = True
                                        Try
                                            práce(možnosti)
                                        Catch ex As Exception
                                            chyba = ex
                                        End Try
                                        možnosti.Close()
                                    End If
                                End Sub
        hodiny.Start()
        Try
            akce()
        Finally
            hodiny.Dispose()
        End Try
        If chyba IsNot Nothing Then Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(chyba).Throw()
        Return texty
    End Function

End Module
