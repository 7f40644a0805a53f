Imports System.Reflection
Imports System.Threading

<Assembly: CollectionBehavior(DisableTestParallelization:=True)>

''' <summary>
''' Runs the program's forms on one UI thread, logged in and past the trial as a user starts it,
''' on a fresh database in a folder of its own. Message boxes are answered and recorded, and
''' other modal windows handed to OnDialog.
''' </summary>
Module Ui
    Private Host As Form
    Public Messages As New List(Of String)
    Public Answer As String = "OK"
    Public OnDialog As Action(Of Form)
    Private Pending As Action

    Public ReadOnly Property Forms As Global.Cable_TV_Subscription.My.MyProject.MyForms
        Get
            Return Global.Cable_TV_Subscription.My.MyProject.Forms
        End Get
    End Property

    Public Sub Run(ByVal work As Action)
        If Host Is Nothing Then Start()
        Messages.Clear()
        Answer = "OK"
        OnDialog = Sub(f)
                       ' A print preview draws its pages before it is closed.
                       If TypeOf f Is PrintPreviewDialog Then DirectCast(f, PrintPreviewDialog).PrintPreviewControl.Refresh()
                       f.Close()
                   End Sub
        Dim failure As Exception = Nothing
        Dim done As New ManualResetEvent(False)
        ' The UI thread's timer runs the work in its own context, where the forms' default
        ' instances live.
        Pending = Sub()
                   Try
                       work()
                   Catch ex As Exception
                       failure = ex
                   End Try
                   done.Set()
               End Sub
        If Not done.WaitOne(60000) Then Throw New TimeoutException("The form waited on a dialog: " & String.Join(" | ", Messages))
        If failure IsNot Nothing Then Throw New Exception(failure.ToString())
    End Sub

    Private Sub Start()
        Dim dir As String = IO.Path.Combine(IO.Path.GetTempPath(), "cabletv-" & Guid.NewGuid.ToString("N"))
        IO.Directory.CreateDirectory(dir)
        Environment.CurrentDirectory = dir
        Dim ready As New ManualResetEvent(False)
        Dim t As New Thread(Sub()
                                Host = New Form With {.ShowInTaskbar = False}
                                ' One timer runs the work; the other answers the dialogs that the work opens.
                                Dim worker As New Windows.Forms.Timer With {.Interval = 50, .Enabled = True}
                                AddHandler worker.Tick, Sub()
                                                            Dim w As Action = Interlocked.Exchange(Pending, Nothing)
                                                            If w IsNot Nothing Then w()
                                                        End Sub
                                Dim answerer As New Windows.Forms.Timer With {.Interval = 100, .Enabled = True}
                                AddHandler answerer.Tick, AddressOf Tick
                                AddHandler Host.Load, Sub() ready.Set()
                                AddHandler Application.ThreadException, Sub(s, e) Console.WriteLine("UI thread: " & e.Exception.Message)
                                Application.Run(Host)
                            End Sub)
        t.SetApartmentState(ApartmentState.STA)
        t.IsBackground = True
        t.Start()
        ready.WaitOne()
        Run(Sub()
                Forms.Loginfrm.Show()
                Forms.Loginfrm.txtUserName.Text = "admin"
                Forms.Loginfrm.txtPassword.Text = "admin"
                Fire(Forms.Loginfrm, "cmdOK_Click")
                Fire(Forms.Registrationfrm, "cmdTrail_Click")
            End Sub)
    End Sub

    Private Sub Tick(ByVal sender As Object, ByVal e As EventArgs)
        For Each f As Form In Application.OpenForms.Cast(Of Form).ToArray()
            If f.GetType.Name = "MessageBoxForm" Then
                Messages.Add(f.GetType.GetField("msgbox_text", BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(f))
                Dim buttons = f.Controls.OfType(Of Button)()
                Dim b As Button = If(buttons.FirstOrDefault(Function(x) x.Text.Replace("&", "") = Answer), buttons.First())
                b.PerformClick()
            ElseIf f.Modal Then
                OnDialog(f)
            End If
        Next
    End Sub

    ''' <summary>Calls a form's event handler by name, as the click or key would.</summary>
    Public Sub Fire(ByVal target As Object, ByVal handler As String, Optional ByVal args As EventArgs = Nothing)
        Dim m As MethodInfo = target.GetType.GetMethod(handler, BindingFlags.NonPublic Or BindingFlags.Public Or BindingFlags.Instance)
        Try
            m.Invoke(target, If(m.GetParameters.Length = 0, New Object() {}, New Object() {target, If(args, EventArgs.Empty)}))
        Catch ex As TargetInvocationException
            Runtime.ExceptionServices.ExceptionDispatchInfo.Capture(ex.InnerException).Throw()
        End Try
    End Sub

    Public Sub CellClick(ByVal target As Object, ByVal row As Integer, Optional ByVal handler As String = "DG_CellClick")
        Fire(target, handler, New DataGridViewCellEventArgs(0, row))
    End Sub

    Public Sub Enter(ByVal target As Object, ByVal handler As String)
        Fire(target, handler, New KeyPressEventArgs(ChrW(13)))
    End Sub

    ''' <summary>Raises the form's Activated event, as coming back to its window does.</summary>
    Public Sub Reactivate(ByVal f As Form)
        f.GetType.GetMethod("OnActivated", BindingFlags.NonPublic Or BindingFlags.Instance).Invoke(f, {EventArgs.Empty})
    End Sub

    ''' <summary>
    ''' Prints the preview's document again, as the preview's own Print button does, and tells
    ''' whether anything dark is drawn in the rectangle (hundredths of an inch) of its first page.
    ''' </summary>
    Public Function PrintedAt(ByVal ppd As PrintPreviewDialog, ByVal area As Drawing.Rectangle) As Boolean
        Dim pc As New Drawing.Printing.PreviewPrintController
        ppd.Document.PrintController = pc
        ppd.Document.Print()
        Dim page As Drawing.Bitmap = pc.GetPreviewPageInfo()(0).Image
        For x As Integer = area.Left To area.Right
            For y As Integer = area.Top To area.Bottom
                If page.GetPixel(x, y).GetBrightness < 0.5 Then Return True
            Next
        Next
        Return False
    End Function

    Public Function Field(ByVal target As Object, ByVal name As String) As Object
        Return target.GetType.GetField(name, BindingFlags.NonPublic Or BindingFlags.Instance).GetValue(target)
    End Function

    ''' <summary>Runs SQL on the program's database and gives back the rows.</summary>
    Public Function Rows(ByVal sql As String, ParamArray values() As Object) As DataTable
        ' The program's own OleDb stand-in types, as cn and cmd hold them.
        Dim c As Object = Activator.CreateInstance(cn.GetType, constr)
        c.Open()
        Dim q As Object = Activator.CreateInstance(cmd.GetType, sql, c)
        For Each v As Object In values
            q.Parameters.AddWithValue("?", v)
        Next
        Dim dt As New DataTable
        dt.Load(q.ExecuteReader)
        c.Close()
        Return dt
    End Function

    Public Function Value(ByVal sql As String, ParamArray values() As Object) As Object
        Dim dt As DataTable = Rows(sql, values)
        Return If(dt.Rows.Count = 0, Nothing, dt.Rows(0)(0))
    End Function

    Public Function NewId(ByVal table As String, ByVal key As String) As Integer
        Return Val("" & Value("select max(" & key & ") from " & table)) + 1
    End Function

    Public Function MakeStaff(ByVal name As String) As Integer
        Dim id As Integer = NewId("Staff_Details", "Staff_Id")
        Rows("insert into Staff_Details (Staff_Id,Staff_Name,IsActive) values (?,?,?)", id, name, True)
        Return id
    End Function

    Public Function MakeArea(ByVal name As String, ByVal staff As Integer) As Integer
        Dim id As Integer = NewId("AreaDetails", "AreaCode")
        Rows("insert into AreaDetails (AreaCode,AreaName,Staff_Id) values (?,?,?)", id, name, staff)
        Return id
    End Function

    ''' <summary>A customer with its "New" connection on the date given.</summary>
    Public Function MakeCustomer(ByVal area As Integer, ByVal name As String, ByVal charges As Double, ByVal opening As Double, ByVal connected As Date) As Integer
        Dim id As Integer = NewId("PartyDetails", "PartyUniqueId")
        Rows("insert into PartyDetails (PartyUniqueId,PartyId,AreaNo,PartyName,MonthlyCharges,DepositCollected,OpeningBalance) values (?,?,?,?,?,?,?)", id, id, area, name, charges, 0, opening)
        Rows("insert into tblCabCon (PartyUniqueId,ConDate,ConType) values (?,?,?)", id, connected, "New")
        Return id
    End Function

    Public Sub Collect(ByVal party As Integer, ByVal on_ As Date, ByVal amount As Double)
        Rows("insert into CMCollection (PartyUniqueId,ColType,ColDate,ColAmount,SubsMonth) values (?,?,?,?,?)", party, "MC", on_, amount, Format(on_, "dd-MMM-yyyy"))
    End Sub

    Public Sub Charge(ByVal party As Integer, ByVal month As Date, ByVal amount As Double)
        Rows("insert into CMonSubs (PartyUniqueId,ColMonth,Subscription) values (?,?,?)", party, month, amount)
    End Sub

    Public Function GridColumn(ByVal grid As DataGridView, ByVal column As String) As List(Of String)
        Dim list As New List(Of String)
        For Each r As DataGridViewRow In grid.Rows
            list.Add("" & r.Cells(column).Value)
        Next
        Return list
    End Function
End Module
