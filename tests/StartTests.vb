''' <summary>
''' Tests of the Developer splash form: one shows it with the settings file deleted and waits for
''' its ToolStrip1 to become visible. The other runs it as the context form of Application.Run,
''' where a timer clicks TSB_EHMS and then MDIEHMS's exit once that toolbar shows, while UI-thread
''' exceptions are recorded.
''' </summary>
Public Class StartTests
    <Fact>
    Public Sub SplashOffersTheModulesWhenNoDefaultIsSet()
        IO.File.Delete(IO.Path.Combine("SIS Setting", "SISSettings.txt"))
        Dim Splash As New Developer
        Splash.Show()
        ' WaitFor pumps messages for up to ten seconds, so the toolbar may appear late.
        Assert.True(WaitFor(Function() Splash.ToolStrip1.Visible))
        Splash.Close()
    End Sub

    ''' <summary>
    ''' The program runs the splash as its main form: EHMS chosen there, its Exit ends the run,
    ''' closing the splash once and raising nothing.
    ''' </summary>
    <Fact>
    Public Sub ExitOfAModuleEndsTheRunOfTheSplash()
        IO.File.Delete(IO.Path.Combine("SIS Setting", "SISSettings.txt"))
        Dim Forms = Global.ITDepartment.My.MyProject.Forms
        Dim Splash As Developer = Forms.Developer
        Dim Errors As New List(Of Exception)
        ' Collecting thread exceptions instead of letting them surface lets Assert.Empty check
        ' that none occurred.
        Dim Record As Threading.ThreadExceptionEventHandler = Sub(s, e) Errors.Add(e.Exception)
        AddHandler Application.ThreadException, Record
        Dim Tm As New Timer With {.Interval = 100}
        AddHandler Tm.Tick, Sub()
                                ' The timer polls every 100 ms. Stopping it before the clicks
                                ' keeps them from running twice.
                                If Not Splash.ToolStrip1.Visible Then Exit Sub
                                Tm.Stop()
                                Splash.TSB_EHMS.PerformClick()
                                Forms.MDIEHMS.TSMExit.PerformClick()
                            End Sub
        Tm.Start()
        ' Run returns only when the context's form closes, so reaching the asserts shows that Exit
        ' ended the loop.
        Application.Run(New ApplicationContext(Splash))
        RemoveHandler Application.ThreadException, Record
        Assert.Empty(Errors)
        Assert.True(Splash.IsDisposed)
    End Sub
End Class
