''' <summary>Shows frmastro as the program does, and answers its boxes.</summary>
Friend Module Ui
    ''' <summary>Runs the action, closes the first box that opens beside frmastro, returns its title.</summary>
    Function CloseBox(action As Action) As String
        Dim title As String = Nothing
        Dim closer As New System.Windows.Forms.Timer With {.Interval = 200}
        AddHandler closer.Tick, Sub()
                                    Dim box = Application.OpenForms.Cast(Of Form)().FirstOrDefault(Function(f) TypeOf f IsNot frmastro)
                                    If box IsNot Nothing Then title = box.Text : closer.Stop() : box.Close()
                                End Sub
        closer.Start()
        action()
        closer.Dispose()
        Return title
    End Function

    ''' <summary>Pumps messages until the condition holds, failing after the given seconds.</summary>
    Sub WaitFor(condition As Func(Of Boolean), Optional seconds As Integer = 10)
        Dim limit = Now.AddSeconds(seconds)
        Do Until condition()
            Assert.True(Now < limit, "timed out")
            Application.DoEvents()
            Threading.Thread.Sleep(20)
        Loop
    End Sub

    ''' <summary>Shows the form, closes its warning box and selects the stand-in's port.</summary>
    Function Start() As frmastro
        Dim form As New frmastro()
        Assert.Equal("Infos", CloseBox(AddressOf form.Show))
        form.cmbport.Text = "/dev/ttyACM0"
        Return form
    End Function
End Module
