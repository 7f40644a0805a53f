''' <summary>
''' Builds and prints a two-column collection guide of parties with an opening balance or added
''' subs, grouped by area, for the staff member and date range picked on the form. PrepareList runs
''' the GetOPBalReport stored procedure, then rebuilds OPTBLREP with one heading row per area
''' followed by that area's party rows, and loads the result into dtRepMain. PrintPageHandler is
''' then called once per page by a PrintDocument. It draws a fixed grid and fills the left block and
''' then the right block from dtRepMain, carrying RowIndex and PN from page to page. Both buttons
''' call PrepareList before any page is drawn, and every query goes through the shared cn connection
''' and cmd command.
''' </summary>
Public Class OpeningBalanceStyleColRPT

    Dim curdate As DateTime
    Dim prn As New System.Drawing.Printing.PrintDocument
    Dim PN As Integer
    Dim dtRepMain As DataTable
    Dim RowIndex As Integer
    Dim rStringAdv As String

    Private Sub PrepareList()

        ' Empties CTmpBal before the stored procedure runs; the area and party queries below read
        ' CTmpBal.
        cmd = New OleDb.OleDbCommand("delete from CTmpBal", cn) : cmd.ExecuteNonQuery()

        ' The fresh command from the delete is reused, so its parameter list starts empty. OleDb
        ' binds parameters by position, not name, so StaffID, DF and DT must stay in this order.
        ' Dates go as dd-MMM-yyyy text.
        With cmd
            .Connection = cn
            .CommandType = CommandType.StoredProcedure
            .CommandText = " GetOPBalReport"

            .Parameters.AddWithValue("@StaffID", cmbagent.SelectedValue)
            .Parameters.AddWithValue("@DF", Format(DTPFrom.Value, "dd-MMM-yyyy"))
            .Parameters.AddWithValue("@DT", Format(DTPTo.Value, "dd-MMM-yyyy"))
            .ExecuteNonQuery()

        End With

        Dim dtArea As New DataTable
        Dim ReOrg As Boolean
        ReOrg = False
        If ReOrg = True Then
            cmd = New OleDb.OleDbCommand("select Distinct(AreaName),AreaNo from " & _
                                       "CTmpBal  where [OpBalance]+[AddSubs]>0  and  " & _
                                       "[AddSubs] >0 order by  AreaNo", cn)
        Else
            ' Picks each area that has a row with a positive OpBalance or AddSubs, ordered by area
            ' number. dtArea drives the loop that writes headings and parties, so an area with no
            ' such row gets no heading.
            cmd = New OleDb.OleDbCommand("select Distinct(AreaName),AreaNo from " & _
                                      "CTmpBal  where [OpBalance]>0 or [AddSubs]>0 order by  AreaNo", cn)
        End If
        ReOpenCon(cn)
        Dim iCount As Short

        Dim drArea As OleDb.OleDbDataReader = cmd.ExecuteReader()

        dtArea.Load(drArea)

        ReOpenCon(cn)

        ' OPTBLREP is dropped and created again on every run. Its AUTOINCREMENT Coumlid therefore
        ' restarts, and it records insertion order, which the final select sorts by.
        cmd = New OleDb.OleDbCommand("DROP TABLE OPTBLREP;", cn)
        cmd.ExecuteNonQuery()

        Dim strSql As String
        strSql = "CREATE TABLE OPTBLREP (Coumlid AUTOINCREMENT PRIMARY KEY,"
        strSql = strSql & " PartyUniqueId  text,PartyId  text,AreaNo Number,PartyName text,OpeningBalance  Number,"
        strSql = strSql & " AddedSubs Number,Paid  Number,PaidOn  Number,PartyUniqueId1 Number, PartyId1 Number,"
        strSql = strSql & " AreaNo1 Number,PartyName1  text,Balance1  Number,Paid1  Number,PaidOn1  Number)"

        cmd = New OleDb.OleDbCommand(strSql, cn)
        cmd.ExecuteNonQuery()

        ' The loop is 1-based and reads dtArea at iCount - 1. With no areas it writes nothing, and
        ' dtRepMain ends up empty.
        For iCount = 1 To dtArea.Rows.Count
            ReOpenCon(cn)

            With cmd
                .Connection = cn
                ' Writes the area heading row. Only PartyName is set, for example "3-North" for
                ' AreaNo 3 and AreaName North. PartyUniqueId stays null, and PrintPageHandler uses
                ' that null to draw the row as an underlined heading.
                .CommandText = "Insert into optblrep (PartyName) values (?)"
                ' From the second area on, cmd still holds the previous party select with its
                ' AreaNo parameter, so the list is cleared before the heading value is bound.
                .Parameters.Clear()
                .Parameters.AddWithValue("@PartyName", dtArea.Rows.Item(iCount - 1).Item("AreaNo") & "-" & dtArea.Rows.Item(iCount - 1).Item("AreaName"))

                .ExecuteNonQuery()

                ReOrg = False
                If ReOrg = True Then
                    cmd = New OleDb.OleDbCommand("select PartyUniqueId,PartyId,AreaNo,PartyName,[OpBalance],[AddSubs] from CTmpBal " & _
                                                        "where PartyUniqueId not in (select PartyUniqueId  from tblCabCon a" & _
                                                        " where ConType='Disconnected' and ConnectionId =(select top 1 ConnectionId" & _
                                                        " from tblCabCon where PartyUniqueId=a.partyUniqueId order by ConDate desc)) and [Op Balance]+" & _
                                                        "[Add Subs]>= " & Val(txtfrom.Text) & " and  [Op Balance]+[Add Subs]<=" & Val(txtto.Text) & " and AreaNo=?" & _
                                                        " order by PartyId", cn)
                Else
                    ' Picks this area's parties with a positive OpBalance or AddSubs, ordered by
                    ' PartyId. The single ? is the AreaNo bound on the next statement.
                    cmd = New OleDb.OleDbCommand("select PartyUniqueId,PartyId,AreaNo,PartyName,[OpBalance],[AddSubs] from CTmpBal " & _
                                                        "where (OpBalance>0 or AddSubs>0) and AreaNo=?" & _
                                                        " order by PartyId", cn)
                End If
                cmd.Parameters.AddWithValue("@AreaNo", dtArea.Rows(iCount - 1).Item("AreaNo"))
                ReOpenCon(cn)
                Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()
                Dim icmd As OleDb.OleDbCommand
                While dr.Read
                    ' Each party is inserted right after its area heading. Coumlid order therefore
                    ' gives heading, its parties, next heading, and so on.
                    icmd = New OleDb.OleDbCommand("insert into optblrep(PartyUniqueid,PartyId,AreaNo,PartyName,[OpeningBalance],[AddedSubs])" & _
                        " values (?,?,?,?,?,?)", cn)
                    icmd.Parameters.AddWithValue("@PartyUniqueId", dr("PartyUniqueId"))
                    icmd.Parameters.AddWithValue("@PartyId", dr("PartyId"))
                    icmd.Parameters.AddWithValue("@AreaNo", dr("AreaNo"))
                    icmd.Parameters.AddWithValue("@PartyName", dr("PartyName"))
                    ' Val of the text form turns OpBalance into a number; a null becomes an empty
                    ' string and so 0.
                    icmd.Parameters.AddWithValue("@OpeningBalance", Val(dr("OpBalance").ToString))
                    icmd.Parameters.AddWithValue("@AddedSubs", dr("AddSubs"))
                    icmd.ExecuteNonQuery()
                End While
            End With

        Next

        ' Sorting by coumlid brings back the exact heading-then-parties sequence that was written
        ' above.
        cmd = New OleDb.OleDbCommand("select PartyUniqueId,PartyId,PartyName,OpeningBalance,AddedSubs,Paid,Paidon,AreaNo from  OPtblrep order by coumlid", cn)
        Dim drRep As OleDb.OleDbDataReader = cmd.ExecuteReader()
        dtRepMain = New DataTable
        dtRepMain.Load(drRep)
        ' Printing must start at the first row and on page 1; PrintPageHandler advances both
        ' values from here.
        RowIndex = 0

        PN = 1

    End Sub

    Private Function PreparePrintDocument() As System.Drawing.Printing.PrintDocument
        ' A new document is created for each preview, so the handler is attached exactly once to
        ' it.
        PreparePrintDocument = New System.Drawing.Printing.PrintDocument

        AddHandler PreparePrintDocument.PrintPage, AddressOf PrintPageHandler

        Return PreparePrintDocument
    End Function
    ''' <summary>
    ''' Runs once per page. RowIndex and PN carry state between calls; PrepareList and the last
    ''' page restart them at row 0 and page 1, so a print from the preview has every row.
    ''' Coordinates are in the printer's default unit of hundredths of an inch, so the grid bottom
    ''' at 1075 is about 10.75 inches down the page.
    ''' </summary>
    Private Sub PrintPageHandler(ByVal sender As Object, ByVal args As System.Drawing.Printing.PrintPageEventArgs)
        ' The page number sits top right, and the staff name comes from the combo's display text.
        args.Graphics.DrawString("Page No:" & PN, New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                       System.Drawing.Brushes.Black, 650, 75)

        args.Graphics.DrawString("Collection Incharge:" & cmbagent.Text, New System.Drawing.Font("Arial", 10, FontStyle.Regular), _
                          System.Drawing.Brushes.Black, 70, 75)

        args.Graphics.DrawString("Collection Guide Printed on " & DateTime.Today, _
                      New System.Drawing.Font("Tahoma", 10, FontStyle.Underline), _
                       System.Drawing.Brushes.Black, 300, 35)

        args.Graphics.DrawString(Format(DTPFrom.Value, "dd-MMM-yyyy") & " to " & _
                     Format(DTPTo.Value, "dd-MMM-yyyy"), _
                     New System.Drawing.Font("Tahoma", 10, FontStyle.Underline), _
                      System.Drawing.Brushes.Black, 330, 50)

        ' Left block: a grid from x 70 to 410 and y 100 to 1075. Column lines at 110, 240, 280,
        ' 330 and 360 separate UID, Name, OP B, CPS, Paid and Paid on.
        args.Graphics.DrawString("UID", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 70, 100)
        args.Graphics.DrawLine(Pens.Gray, 70, 100, 410, 100)

        args.Graphics.DrawLine(Pens.Gray, 70, 100, 70, 1075)
        args.Graphics.DrawString("Name", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 150, 100)
        args.Graphics.DrawLine(Pens.Gray, 110, 100, 110, 1075)

        args.Graphics.DrawString("OP B", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 240, 100)
        args.Graphics.DrawLine(Pens.Gray, 240, 100, 240, 1075)

        args.Graphics.DrawString("CPS", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                   System.Drawing.Brushes.Black, 280, 100)
        args.Graphics.DrawLine(Pens.Gray, 280, 100, 280, 1075)

        args.Graphics.DrawString("Paid", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 330, 100)
        args.Graphics.DrawLine(Pens.Gray, 330, 100, 330, 1075)
        args.Graphics.DrawString("Paid on ", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 360, 100)
        args.Graphics.DrawLine(Pens.Gray, 360, 100, 360, 1075)
        args.Graphics.DrawLine(Pens.Gray, 410, 100, 410, 1075)
        args.Graphics.DrawLine(Pens.Gray, 70, 1075, 410, 1075)


        ' Right block: the same column sequence from x 415 to 760, with lines at 460, 590, 630,
        ' 680 and 710.
        args.Graphics.DrawString("UID", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                        System.Drawing.Brushes.Black, 420, 100)
        args.Graphics.DrawLine(Pens.Gray, 415, 100, 760, 100)

        args.Graphics.DrawLine(Pens.Gray, 415, 100, 415, 1075)
        args.Graphics.DrawString("Name", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 500, 100)
        args.Graphics.DrawLine(Pens.Gray, 460, 100, 460, 1075)

        args.Graphics.DrawString("OP B", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                       System.Drawing.Brushes.Black, 590, 100)
        args.Graphics.DrawLine(Pens.Gray, 590, 100, 590, 1075)

        args.Graphics.DrawString("CPS", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                     System.Drawing.Brushes.Black, 630, 100)
        args.Graphics.DrawLine(Pens.Gray, 630, 100, 630, 1075)

        args.Graphics.DrawString("Paid", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 680, 100)
        args.Graphics.DrawLine(Pens.Gray, 680, 100, 680, 1075)
        args.Graphics.DrawString("Paid on ", New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                    System.Drawing.Brushes.Black, 710, 100)
        args.Graphics.DrawLine(Pens.Gray, 710, 100, 710, 1075)
        args.Graphics.DrawLine(Pens.Gray, 760, 100, 760, 1075)
        args.Graphics.DrawLine(Pens.Gray, 415, 1075, 760, 1075)

        ' With no rows, the page gets only the headings and grid, and the check below ends the job
        ' on one page.
        If dtRepMain.Rows.Count > 0 Then
            Dim i As Double
            i = 1
            Dim j As Double
            j = 0

            ' i is the slot on this page and j counts the rows drawn. j runs from 0 to 94, so a
            ' page holds up to 95 rows: i 1 to 48 on the left and i 49 to 95 on the right. The
            ' loop also stops once RowIndex passes the last row.
            Do While (j <= 94) And (dtRepMain.Rows.Count - 1 >= RowIndex)

                If i <= 48 Then
                    ' Each row is 20 units tall: i = 1 gives y 120 and i = 48 gives y 1060, inside
                    ' the grid bottom of 1075.
                    Dim RowY As Integer = 100 + (i * 20)

                    args.Graphics.DrawLine(Pens.Gray, 70, RowY, 410, RowY)

                    ' A null PartyUniqueId marks an area heading row from PrepareList; any other
                    ' row is a party.
                    If Not (IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"))) Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                                              System.Drawing.Brushes.Black, 70, 100 + i * 20)
                        ' The name printed for a party comes from a PartyDetails lookup, run once
                        ' per row, not from the PartyName stored in dtRepMain.
                        cmd = New OleDb.OleDbCommand("select PartyName from  PartyDetails where PartyUniqueId= ?", cn)
                        cmd.Parameters.AddWithValue("@PartyUniqueId", Val(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")))
                        args.Graphics.DrawString(cmd.ExecuteScalar, New System.Drawing.Font("arial", 7, FontStyle.Regular), _
                                            System.Drawing.Brushes.Black, 110, 100 + i * 20 + 1)
                        ' Only a positive opening balance is printed; zero or a blank value leaves
                        ' the OP B cell empty.
                        If Val(dtRepMain.Rows(RowIndex).Item("OpeningBalance")) > 0 Then

                            ' PadLeft pads to 4 characters and keeps a longer value whole, so 12345
                            ' prints as 12345.
                            rStringAdv = CStr(dtRepMain.Rows(RowIndex).Item("OpeningBalance")).PadLeft(4)
                            args.Graphics.DrawString(rStringAdv, New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                      System.Drawing.Brushes.Black, 240, 100 + i * 20)
                        End If

                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), New System.Drawing.Font("arial", 10, FontStyle.Underline), _
                               System.Drawing.Brushes.Black, 110, 100 + i * 20 - 1)
                    End If

                    ' Heading rows have a null AddedSubs and so print nothing here. Courier New is
                    ' monospaced, so PadLeft(4) right-aligns values of up to four characters under
                    ' CPS.
                    If Not (IsDBNull(dtRepMain.Rows(RowIndex).Item("AddedSubs"))) Then

                        rStringAdv = CStr(dtRepMain.Rows(RowIndex).Item("AddedSubs")).PadLeft(4)
                        args.Graphics.DrawString(rStringAdv, New System.Drawing.Font("Courier New", 10, FontStyle.Bold), _
                                        System.Drawing.Brushes.Black, 285, 100 + i * 20)
                    End If
                    ' RowIndex moves on for headings and parties alike, so each dtRepMain row is
                    ' drawn once across all pages.
                    RowIndex = RowIndex + 1

                Else
                    ' Subtracting 47 maps right-block slots to y values: i = 49 gives y 140 and i
                    ' = 95 gives y 1060.
                    Dim RowY As Integer = 100 + ((i - 47) * 20)

                    args.Graphics.DrawLine(Pens.Gray, 415, RowY, 760, RowY)
                    If Not (IsDBNull(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"))) Then
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyUniqueId"), New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                                              System.Drawing.Brushes.Black, 420, 100 + (i - 47) * 20)
                        cmd = New OleDb.OleDbCommand("select PartyName from  PartyDetails where PartyUniqueId= ?", cn)
                        cmd.Parameters.AddWithValue("@PartyUniqueId", Val(dtRepMain.Rows(RowIndex).Item("PartyUniqueId")))
                        args.Graphics.DrawString(cmd.ExecuteScalar, New System.Drawing.Font("arial", 7, FontStyle.Underline), _
                                               System.Drawing.Brushes.Black, 460, 100 + (i - 47) * 20)
                        If Val(dtRepMain.Rows(RowIndex).Item("OpeningBalance")) > 0 Then

                            rStringAdv = CStr(dtRepMain.Rows(RowIndex).Item("OpeningBalance")).PadLeft(4)
                            args.Graphics.DrawString(rStringAdv, New System.Drawing.Font("Tahoma", 10, FontStyle.Regular), _
                                      System.Drawing.Brushes.Black, 590, 100 + (i - 47) * 20)
                        End If
                    Else
                        args.Graphics.DrawString(dtRepMain.Rows(RowIndex).Item("PartyName"), New System.Drawing.Font("arial", 10, FontStyle.Underline), _
                               System.Drawing.Brushes.Black, 460, 100 + (i - 47) * 20)
                    End If

                    If Not (IsDBNull(dtRepMain.Rows(RowIndex).Item("AddedSubs"))) Then

                        rStringAdv = CStr(dtRepMain.Rows(RowIndex).Item("AddedSubs")).PadLeft(4)
                        args.Graphics.DrawString(rStringAdv, New System.Drawing.Font("Courier New", 10, FontStyle.Bold), _
                                        System.Drawing.Brushes.Black, 630, 100 + (i - 47) * 20)
                    End If
                    RowIndex = RowIndex + 1
                End If

                ' i and j step together, so the row limit and the switch to the right block both
                ' follow the same count.
                i += 1
                j += 1
            Loop
        End If

        ' RowIndex now points at the first undrawn row. For example, 120 rows give 95 on page 1
        ' and 25 on page 2, and after page 2 the counters go back to the start.
        If dtRepMain.Rows.Count - 1 >= RowIndex Then
            args.HasMorePages = True
            PN = PN + 1
        Else
            args.HasMorePages = False
            RowIndex = 0 : PN = 1
        End If


    End Sub

    ''' <summary>
    ''' Runs when the form is first shown, not on later activations, and sets both dates to today.
    ''' </summary>
    Private Sub OpeningBalanceStyleColRPT_Shown(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles Me.Shown
        DTPFrom.Value = Today.Date
        DTPTo.Value = Today.Date
    End Sub

    ''' <summary>
    ''' Enter becomes a Tab keystroke so focus moves to the next control, and Escape closes the
    ''' form. Keys.Enter and Keys.Escape equal the ASCII codes 13 and 27 of the typed characters.
    ''' </summary>
    Private Sub OpeningBalanceStyleColRPT_KeyPress(ByVal eventSender As System.Object, ByVal eventArgs As System.Windows.Forms.KeyPressEventArgs) Handles MyBase.KeyPress
        Dim KeyAscii As Short = Asc(eventArgs.KeyChar)
        If KeyAscii = Keys.Enter Then
            KeyAscii = 0
            System.Windows.Forms.SendKeys.Send("{tab}")
        ElseIf KeyAscii = Keys.Escape Then

            Me.Close()

        End If
        ' For Enter, KeyAscii is 0, so the key is marked handled and the focused control does not
        ' receive it.
        eventArgs.KeyChar = Chr(KeyAscii)
        If KeyAscii = 0 Then
            eventArgs.Handled = True
        End If
    End Sub

    Private Sub OpeningBalanceStyleColRPT_Load(ByVal eventSender As System.Object, ByVal eventArgs As System.EventArgs) Handles MyBase.Load

        ' The shared connection is closed if it is open and reopened with constr, so the form
        ' starts from a fresh connection.
        If cn.State = ConnectionState.Open Then cn.Close()
        cn.ConnectionString = constr : cn.Open()

        ' Active staff, sorted by name, fill cmbagent. Its SelectedValue, a Staff_id, becomes the
        ' StaffID passed to GetOPBalReport.
        cmd = New OleDb.OleDbCommand("select Staff_id, Staff_Name from Staff_Details where isActive=True order by Staff_Name ", cn)

        Dim dr As OleDb.OleDbDataReader = cmd.ExecuteReader()

        Dim dt As New DataTable

        dt.Load(dr)

        cmbagent.DataSource = dt
        cmbagent.ValueMember = "Staff_id"
        cmbagent.DisplayMember = "Staff_Name"

    End Sub

    Private Sub btnPreview_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPreview.Click
        ' PrepareList must run first so that dtRepMain, RowIndex and PN are ready before the
        ' preview asks for pages.
        Call PrepareList()
        ' The new document is handed to PPD, which is shown maximized.
        PPD.Document = PreparePrintDocument()
        PPD.WindowState = FormWindowState.Maximized

        PPD.ShowDialog()
    End Sub

    Private Sub btnPrint_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnPrint.Click
        Call PrepareList()
        ' prn is a shared field. The handler is removed after Print, so the next click does not
        ' attach it a second time and draw each page twice.
        AddHandler prn.PrintPage, AddressOf PrintPageHandler
        prn.Print()
        RemoveHandler prn.PrintPage, AddressOf PrintPageHandler
    End Sub

End Class
