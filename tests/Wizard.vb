<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' The wizard as the program opens it, shown and pumped on the test's thread. Its modal messages
''' are answered with Answer and their texts kept in Messages.
''' </summary>
Friend Class Wizard
    Implements IDisposable

    Public ReadOnly Form As New Procedura_guidata()
    Public ReadOnly Messages As New List(Of String)
    Public Answer As DialogResult = DialogResult.OK
    ''' <summary>
    ''' The name typed into the file dialogs, which are then confirmed.
    ''' </summary>
    Public FileName As String
    ''' <summary>
    ''' The culture chosen in the language dialog, which is then confirmed.
    ''' </summary>
    Public Language As String
    Private WithEvents closer As New Windows.Forms.Timer With {.Interval = 50}

    Public Sub New()
        ' The files that the program looks for next to its executable are in the test's folder.
        Procedura_guidata.default_ini = Path.Combine(AppDomain.CurrentDomain.BaseDirectory, "default.z3ao")
        closer.Start()
        Form.Show()
        Application.DoEvents()
    End Sub

    Private Sub closer_Tick(ByVal sender As Object, ByVal e As EventArgs) Handles closer.Tick
        For Each m As frmVisualizzaMessaggio In Application.OpenForms.OfType(Of frmVisualizzaMessaggio)().ToList()
            If m.Visible AndAlso m.DialogResult = DialogResult.None Then
                Messages.Add(m.txtMessaggio.Text)
                m.DialogResult = Answer
            End If
        Next
        For Each l As frmSelezioneLinguaggio In Application.OpenForms.OfType(Of frmSelezioneLinguaggio)().Where(Function(f) f.Visible).ToList()
            l.cmbLingua.SelectedItem = Globalization.CultureInfo.GetCultureInfo(Language).NativeName
            l.btnOK.PerformClick()
        Next
        For Each d As Form In Application.OpenForms.OfType(Of Form)().Where(Function(f) f.GetType().Name = "DialogForm" AndAlso f.Visible).ToList()
            d.Controls.OfType(Of ComboBox)().First(Function(c) c.DropDownStyle = ComboBoxStyle.DropDown).Text = FileName
            d.Controls.OfType(Of Button)().First(Function(b) b.Text = "Save" OrElse b.Text = "Open").PerformClick()
        Next
    End Sub

    ''' <summary>
    ''' From the welcome page to the menu, working offline.
    ''' </summary>
    Public Sub Offline()
        Click(Form.btnAvanti)
        Click(Form.btnOffline)
        Assert.True(PageIs(7))
    End Sub

    ''' <summary>
    ''' From the welcome page to the manual connection page.
    ''' </summary>
    Public Sub ToManualConnection()
        Click(Form.btnAvanti)
        Click(Form.btnRicercaMan)
        Assert.True(PageIs(11))
    End Sub

    ''' <summary>
    ''' Chooses the port and address on the manual connection page, as a user does, and presses
    ''' Next.
    ''' </summary>
    Public Sub ConnectManually(ByVal address As Integer)
        WaitFor(Function() Form.cmbModbusCom.Items.Count > 0)
        Form.cmbModbusCom.SelectedIndex = 0
        Form.numModbusAddr.Value = address
        Click(Form.btnAvanti)
    End Sub

    ''' <summary>
    ''' From the welcome page to the menu, connected to the stand-in at that address.
    ''' </summary>
    Public Sub Connect(ByVal address As Integer)
        ToManualConnection()
        ConnectManually(address)
        Assert.True(PageIs(7))
        Messages.Clear()
    End Sub

    ''' <summary>
    ''' The colour of a picture; each placeholder picture has one of its own.
    ''' </summary>
    Public Shared Function Colour(ByVal picture As Image) As Color
        Return DirectCast(picture, Bitmap).GetPixel(0, 0)
    End Function

    ''' <summary>
    ''' True when the page shown is the one of that state.
    ''' </summary>
    Public Function PageIs(ByVal stato As Integer) As Boolean
        Return Form.TabControl1.TabPages(0) Is Form.tabs(stato)
    End Function

    Public Sub Click(ByVal b As Control)
        DirectCast(b, Button).PerformClick()
        Application.DoEvents()
    End Sub

    ''' <summary>
    ''' Pumps the window's messages until the condition holds; fails after the time given.
    ''' </summary>
    Public Sub WaitFor(ByVal condition As Func(Of Boolean), Optional ByVal seconds As Integer = 60)
        Dim limit As Date = Now.AddSeconds(seconds)
        While Not condition()
            If Now > limit Then Throw New TimeoutException("Page shown: " & Form.TabControl1.TabPages(0).Name & "; messages: " & String.Join(" | ", Messages))
            Application.DoEvents()
            Thread.Sleep(10)
        End While
    End Sub

    Public Sub Dispose() Implements IDisposable.Dispose
        Answer = DialogResult.OK
        If Not Form.IsDisposed Then Form.Close()
        Form.Dispose()
        closer.Dispose()
    End Sub

    ''' <summary>
    ''' Runs a test body with the wizard open, as Run does.
    ''' </summary>
    Public Shared Sub Run(ByVal body As Action(Of Wizard))
        Run(Sub()
                Using w As New Wizard()
                    body(w)
                End Using
            End Sub)
    End Sub

    ''' <summary>
    ''' Runs a test body on a thread of its own in a single-threaded apartment, as a Windows Forms
    ''' program runs.
    ''' </summary>
    Public Shared Sub Run(ByVal body As Action)
        Dim failure As Runtime.ExceptionServices.ExceptionDispatchInfo = Nothing
        Dim t As New Thread(Sub()
                                Try
                                    body()
                                Catch ex As Exception
                                    failure = Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex)
                                End Try
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.Start()
        t.Join()
        If failure IsNot Nothing Then failure.Throw()
    End Sub
End Class
