Imports System.IO
Imports System.Runtime.ExceptionServices

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The program as a user starts it: Sub Main runs on its own thread from a bin folder beside
''' Dat\nsShMon.ini, with the IOM board stand-in on COM3. Tests act on that thread through Run.
''' </summary>
Friend NotInheritable Class TheProgram
    Public Shared ReadOnly Board As IomBoard.Board
    Public Shared Form As frmNsMain
    ''' <summary>What the window showed right after the start.</summary>
    Public Shared ReadOnly AtStart As Dictionary(Of String, Object)

    Shared Sub New()
        Board = New IomBoard.Board(0)
        Environment.SetEnvironmentVariable("COM3", "127.0.0.1:" & Board.Port)
        Dim root As String = Path.Combine(Path.GetTempPath(), "nsAdjustTests" & Process.GetCurrentProcess().Id)
        Directory.CreateDirectory(Path.Combine(root, "bin"))
        Directory.CreateDirectory(Path.Combine(root, "Dat"))
        File.WriteAllText(Path.Combine(root, "Dat", "nsShMon.ini"), "600,300,2,0" & vbCrLf)
        Directory.SetCurrentDirectory(Path.Combine(root, "bin"))
        Dim created As New ManualResetEventSlim()
        Dim window As frmNsMain = Nothing
        Dim main As New Thread(Sub()
                                   window = App.My.MyProject.Forms.frmNsMain
                                   created.Set()
                                   nsAdjMain.Main()
                               End Sub)
        main.IsBackground = True
        main.SetApartmentState(ApartmentState.STA)
        main.Start()
        created.Wait()
        Form = window
        ' What runs on the program's thread here must not wait for this class to be set up.
        Dim shown As Boolean = False
        Do Until shown
            Thread.Sleep(100)
            shown = window.IsHandleCreated AndAlso Run(Function() window.Visible AndAlso IoFrmTop <> 0)
        Loop
        AtStart = Run(Function() New Dictionary(Of String, Object) From {
            {"Top", window.Top}, {"Left", window.Left}, {"Port", window.cmbPort.Text}, {"Mode", window.cmbComMod.SelectedIndex},
            {"Conf", window.lblConf.Text}, {"Open", window.cmdOpen.Enabled}, {"Close", window.cmdClose.Enabled},
            {"GpInit", window.cmdGpInit.Enabled}, {"SciOpen", window.cmdSciOpen.Enabled}, {"DpChk", window.cmdDpChk.Enabled},
            {"DPgen", window.cmdDPgen.Enabled}, {"OutClr", window.cmdOutClr.Enabled}})
#If REDIAL Then
        AtStart("RDpChk") = Run(Function() window.cmdRDpChk.Enabled)
#End If
    End Sub

    ''' <summary>Runs f on the program's thread, between two turns of Sub Main's loop.</summary>
    Public Shared Function Run(Of T)(ByVal f As Func(Of T)) As T
        Dim result As T
        Dim failure As Exception = Nothing
        Form.Invoke(New MethodInvoker(Sub()
                                          Try
                                              result = f()
                                          Catch ex As Exception
                                              failure = ex
                                          End Try
                                      End Sub))
        If failure IsNot Nothing Then ExceptionDispatchInfo.Capture(failure).Throw()
        Return result
    End Function

    Public Shared Sub Run(ByVal a As Action)
        Run(Function()
                a()
                Return True
            End Function)
    End Sub

    Public Shared Sub Click(ByVal button As Button)
        Run(Sub() button.PerformClick())
    End Sub

    ''' <summary>Waits up to ms for what the program shows to make f true.</summary>
    Public Shared Function WaitFor(ByVal f As Func(Of Boolean), Optional ByVal ms As Integer = 3000) As Boolean
        Dim clock As Stopwatch = Stopwatch.StartNew()
        Do
            If Run(f) Then Return True
            Thread.Sleep(50)
        Loop While clock.ElapsedMilliseconds < ms
        Return False
    End Function

    ''' <summary>Opens the board, as the Open button does, when it is closed; waits for the first poll.</summary>
    Public Shared Sub OpenBoard()
        If Run(Function() Form.MSComm1.PortOpen) Then Return
        Click(Form.cmdOpen)
        Assert.True(WaitFor(Function() ConFlg = -1))
    End Sub

    ''' <summary>Dials the digits with Generate DP, at pps pulses a second.</summary>
    Public Shared Sub Dial(ByVal digits As String, ByVal pps As String)
        OpenBoard()
        Run(Sub()
                Form.txtDPs.Text = digits
                Form.cmbPPS.Text = pps
            End Sub)
        Click(Form.cmdDPgen)
    End Sub
End Class
