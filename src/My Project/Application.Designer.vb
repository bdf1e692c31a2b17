Namespace My

    ''' <summary>
    ''' The start of the program: the first command-line argument names the board window that opens.
    ''' </summary>
    Partial Friend Class MyApplication

        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Public Sub New()
            MyBase.New(Global.Microsoft.VisualBasic.ApplicationServices.AuthenticationMode.Windows)
            Me.IsSingleInstance = False
            Me.EnableVisualStyles = True
            Me.ShutDownStyle = Global.Microsoft.VisualBasic.ApplicationServices.ShutdownMode.AfterMainFormCloses
        End Sub

        ''' <summary>
        ''' 11, 12, 51, 52, 53 or 54 opens that board; no argument, or any other, opens board 11.
        ''' </summary>
        <Global.System.Diagnostics.DebuggerStepThroughAttribute()>
        Protected Overrides Sub OnCreateMainForm()
            Select Case If(Me.CommandLineArgs.Count > 0, Me.CommandLineArgs(0), "")
                Case "12"
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO12
                Case "51"
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO51
                Case "52"
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO52
                Case "53"
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO53
                Case "54"
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO54
                Case Else
                    Me.MainForm = Global.PentoMIMO.My.Forms.pentoMIMO11
            End Select
        End Sub
    End Class
End Namespace
