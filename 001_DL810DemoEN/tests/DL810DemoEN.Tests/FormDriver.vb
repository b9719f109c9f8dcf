Imports System.Reflection
Imports ReaderA

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Drives the real form as a user does: shows it, opens the reader's port with Auto, reaches the
''' controls by their names in the code and clicks them. The port is closed again on Dispose, since
''' the stand-in reader keeps its state for the whole test run.
''' </summary>
Public NotInheritable Class FormDriver
    Implements IDisposable

    Public ReadOnly Form As New FrmDL810DemoEN()

    Public Sub New(Optional ByVal readerType As String = "84")
        Environment.SetEnvironmentVariable("READERA_TYPE", readerType)
        Form.Show()
        Combo("cbbComPortList").SelectedIndex = 0
        Click("btnOpenComPort")
    End Sub

    ''' <summary>A WithEvents field of the form is a property with the control's name.</summary>
    Public Function Ctl(Of T)(ByVal name As String) As T
        Return CType(GetType(FrmDL810DemoEN).GetProperty(name, BindingFlags.Instance Or BindingFlags.NonPublic Or BindingFlags.Public).GetValue(Form, Nothing), T)
    End Function

    Public Function Combo(ByVal name As String) As ComboBox
        Return Ctl(Of ComboBox)(name)
    End Function

    Public Function Text(ByVal name As String) As String
        Return Ctl(Of Control)(name).Text
    End Function

    Public Sub SetText(ByVal name As String, ByVal value As String)
        Ctl(Of Control)(name).Text = value
    End Sub

    ''' <summary>Buttons and radio buttons both have PerformClick; it is called late-bound.</summary>
    Public Sub Click(ByVal name As String)
        Ctl(Of Object)(name).PerformClick()
    End Sub

    Public Sub ShowTab(ByVal name As String)
        Ctl(Of TabControl)("TabControl1").SelectedTab = Ctl(Of TabPage)(name)
    End Sub

    Public Function Status(Optional ByVal panel As Integer = 0) As String
        Return Ctl(Of StatusBar)("StatusBar1").Panels(panel).Text
    End Function

    ''' <summary>Clicks a button that asks for confirmation, and answers the box with OK.</summary>
    Public Sub ClickConfirmed(ByVal name As String)
        Dim answer As New Timer With {.Interval = 100}
        AddHandler answer.Tick, Sub()
                                    For Each box As Form In Application.OpenForms
                                        If box.Modal Then
                                            answer.Stop()
                                            box.DialogResult = DialogResult.OK
                                            Exit For
                                        End If
                                    Next
                                End Sub
        answer.Start()
        Click(name)
        answer.Dispose()
    End Sub

    ''' <summary>Lets the form's timers run until the condition holds, for at most five seconds.</summary>
    Public Function WaitFor(ByVal condition As Func(Of Boolean)) As Boolean
        Dim until As DateTime = DateTime.Now.AddSeconds(5)
        While Not condition() AndAlso DateTime.Now < until
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        End While
        Return condition()
    End Function

    Public Sub Dispose() Implements IDisposable.Dispose
        StaticClassReaderA.CloseSpecComPort(1)
        For Each open As Form In Application.OpenForms.Cast(Of Form)().ToList()
            open.Dispose()
        Next
        Environment.SetEnvironmentVariable("READERA_TYPE", Nothing)
    End Sub
End Class
