''' <summary>
''' A borderless main window that hosts one child form at a time inside PanelForm and supplies its
''' own title-bar dragging, minimize/maximize/restore/close buttons and a bottom-right resize grip.
''' On load it fills the primary screen's work area, shows a ProjRisk child, reads Setting.dat into
''' WAY, builds a SQL Server connection string from its first line and reads one Starter row. Menu
''' buttons swap the hosted form through FormToPanel, and most refuse to act while PID shows "0".
''' Shared state: lx/ly/sw/sh carry the bounds from maximize to restore, CurForm tracks the shown
''' child, and OnSizeChanged computes sizeGripRectangle for OnPaint.
''' </summary>
Public Class MainForm

    Protected Overrides Sub WndProc(ByRef m As Message)
        ' 0x84 is WM_NCHITTEST. The low word of LParam holds the screen X and the high word holds
        ' the screen Y, both signed.
        If m.Msg = &H84 Then
            ' Shifting left then right by 16 sign-extends the low word; for LParam 0x0001FFFF this
            ' gives X = -1 and Y = 1.
            Dim pos As Point = New Point((m.LParam.ToInt32() << 16) >> 16, m.LParam.ToInt32() >> 16)
            pos = Me.PointToClient(pos)
            ' The hit area is cGrip pixels square, while the painted grip uses tolerance; with
            ' ClientSize 800x600 the point (795, 592) qualifies.
            If pos.X >= Me.ClientSize.Width - cGrip AndAlso pos.Y >= Me.ClientSize.Height - cGrip Then
                ' Windows then treats the spot as the lower-right sizing border, so a drag there
                ' resizes the borderless form; the Return keeps the base handler from overwriting
                ' Result.
                m.Result = CType(17, IntPtr) ' HTBOTTOMRIGHT
                Return
            End If
        End If
        MyBase.WndProc(m)
    End Sub
    Protected Overrides Sub OnSizeChanged(ByVal e As EventArgs)
        MyBase.OnSizeChanged(e)
        ' The region is built from the form's client coordinates, so the exclusion matches the
        ' grip only while PanelContent's origin coincides with the form's.
        Dim region As New Region(New Rectangle(0, 0, Me.ClientRectangle.Width, Me.ClientRectangle.Height))
        ' With a client area of 800x600 and tolerance 15, this gives the rectangle (785, 585, 15,
        ' 15).
        sizeGripRectangle = New Rectangle(Me.ClientRectangle.Width - tolerance, Me.ClientRectangle.Height - tolerance, tolerance, tolerance)
        region.Exclude(sizeGripRectangle)
        Dim oldRegion = PanelContent.Region
        ' Cutting the grip square out of PanelContent lets the form's own painting of the grip
        ' show through the panel.
        PanelContent.Region = region
        ' The old region is disposed only after the new one is assigned, so the panel is never
        ' left with a disposed region.
        oldRegion?.Dispose()
        ' Repaints the grip at its new corner.
        Me.Invalidate()
    End Sub
    Protected Overrides Sub OnPaint(ByVal e As PaintEventArgs)
        ' The grip square is filled before the base paint and the glyph is drawn afterwards with a
        ' transparent background over that fill.
        Dim gripBrush As SolidBrush = New SolidBrush(Color.FromArgb(244, 244, 244)) 'use whatever color you want here
        e.Graphics.FillRectangle(gripBrush, sizeGripRectangle)
        gripBrush.Dispose()
        MyBase.OnPaint(e)
        ControlPaint.DrawSizeGrip(e.Graphics, Color.Transparent, sizeGripRectangle)
    End Sub
    ''' <summary>
    ''' Side, in pixels, of the area WndProc reports as the resize corner.
    ''' </summary>
    Private cGrip As Integer = 10
    Private Declare Sub ReleaseCapture Lib "user32.DLL" ()
    Private Declare Sub SendMessage Lib "user32.DLL" (ByVal hWnd As IntPtr, ByVal wMsg As Int32, ByVal wParam As Int32, ByVal lParam As Integer)
    ''' <summary>
    ''' Bounds saved before maximizing; PRestore_Click puts them back.
    ''' </summary>
    Private lx, ly, sw, sh As Integer
    ''' <summary>
    ''' The child most recently passed to FormToPanel.
    ''' </summary>
    Dim CurForm As Form
    Public backform As Form

    Dim myConn As SqlClient.SqlConnection
    Dim myCmd As SqlClient.SqlCommand
    Dim myReader As SqlClient.SqlDataReader

    Private sizeGripRectangle As Rectangle
    Private tolerance As Integer = 15

    Private Sub PCancel_Click(sender As Object, e As EventArgs) Handles PCancel.Click
        Application.Exit()
    End Sub

    Private Sub PMax_Click(sender As Object, e As EventArgs) Handles PMax.Click
        ' Saves the current bounds first, because the Size and Location assignments below
        ' overwrite them.
        lx = Me.Location.X
        ly = Me.Location.Y
        sw = Me.Size.Width
        sh = Me.Size.Height
        ' Only one of PMax and PRestore is visible at a time, and each click swaps them.
        PMax.Visible = False
        PRestore.Visible = True
        Size = Screen.PrimaryScreen.WorkingArea.Size
        Location = Screen.PrimaryScreen.WorkingArea.Location
    End Sub

    Private Sub PRestore_Click(sender As Object, e As EventArgs) Handles PRestore.Click
        Size = New Size(sw, sh)
        Location = New Point(lx, ly)
        PMax.Visible = True
        PRestore.Visible = False
    End Sub

    Private Sub PMin_Click(sender As Object, e As EventArgs) Handles PMin.Click
        Me.WindowState = FormWindowState.Minimized
    End Sub

    Private Sub PanelTitle_MouseMove(sender As Object, e As MouseEventArgs) Handles PanelTitle.MouseMove
        ' Only a drag with the left button moves the form.
        If e.Button <> MouseButtons.Left Then Exit Sub
        ' Ending the panel's mouse capture lets the system take over the drag.
        ReleaseCapture()
        ' Sending WM_SYSCOMMAND with a move command makes Windows run its own move loop, as if the
        ' caption had been dragged.
        SendMessage(Handle, &H112&, &HF012&, 0)
    End Sub

    Private Sub MainForm_Load(sender As Object, e As EventArgs) Handles MyBase.Load
        ' Repeats PMax_Click so the form opens filling the work area, while Restore returns it to
        ' its designer bounds.
        lx = Me.Location.X
        ly = Me.Location.Y
        sw = Me.Size.Width
        sh = Me.Size.Height
        PMax.Visible = False
        PRestore.Visible = True
        Size = Screen.PrimaryScreen.WorkingArea.Size
        Location = Screen.PrimaryScreen.WorkingArea.Location
        CustomizeDesing()
        FormToPanel(New ProjRisk)
        RStatus.Visible = False

        ' The relative path is resolved against the current directory, and each line of the file
        ' goes to WAY in order, starting at index 1.
        FileOpen(1, "Setting.dat", OpenMode.Input)
        Dim i
        i = 1
        Do While Not EOF(1)
            WAY(i) = LineInput(1)
            i = i + 1
        Loop
        FileClose(1)
        ' WAY(3) is overwritten whatever the third line held, and WAY(1) supplies the server name.
        WAY(3) = "server=" + WAY(1).ToString() + ";Persist Security Info=True; User id=sa; password=YOUR_PASSWORD; database=RiskLabEE;"

        ' Lets pending window messages run before the blocking connection open.
        Application.DoEvents()
        myConn = New SqlClient.SqlConnection(WAY(3))

        myCmd = myConn.CreateCommand()

        myConn.Open()

        myCmd.CommandText = "Select * from Starter Where ID='1'"

        myReader = myCmd.ExecuteReader()

        ' A Starter row with ID '1' must exist, and its fields are read by column position, so the
        ' table's column order matters.
        myReader.Read()
        ADR = myReader(3)
        UN = myReader(4)
        UP = myReader(5)
        VER = myReader(2)
        myReader.Close()
        myConn.Close()
        ' end of connection

        Label10.Text = ""
        Label11.Text = ""
    End Sub

    ''' <summary>
    ''' Earlier children are hidden rather than removed, so a reused instance such as Projects keeps
    ''' its state when it is shown again, while each New VaR adds another child.
    ''' </summary>
    Sub FormToPanel(ByVal ChildForm As Form)
        CurForm = ChildForm
        ' A form must stop being top-level before it can be added as a control.
        ChildForm.TopLevel = False
        ChildForm.FormBorderStyle = FormBorderStyle.None
        ChildForm.Dock = DockStyle.Fill
        PanelForm.Controls.Add(ChildForm)
        ' Under Mono BringToFront doesn't reliably raise a child form's window over the others;
        ' hiding the others leaves the chosen one on screen, and Show below shows it again.
        For Each f In PanelForm.Controls.OfType(Of Form).ToArray()
            If f IsNot ChildForm Then f.Hide()
        Next
        ' Tag and CurForm both record the child now on screen.
        PanelForm.Tag = ChildForm
        ChildForm.BringToFront()
        ChildForm.Show()
    End Sub

    Private Sub CustomizeDesing()

    End Sub

    Private Sub Button2_Click(sender As Object, e As EventArgs)
        RiskMenu.PanelQA.Visible = False
        RiskMenu.PanelQQA.Visible = False
        RStatus.Visible = False
        FormToPanel(New RiskMenu)
    End Sub

    Private Sub Button6_Click(sender As Object, e As EventArgs)
    End Sub

    Private Sub Button3_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button4_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button5_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button9_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button8_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button7_Click(sender As Object, e As EventArgs)
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button15_Click(sender As Object, e As EventArgs)
        RStatus.Visible = False
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button14_Click(sender As Object, e As EventArgs)
        ' These handlers do nothing while PID shows "0".
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button13_Click(sender As Object, e As EventArgs)
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button16_Click(sender As Object, e As EventArgs)
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        HideMenu()
        FormToPanel(New VaR)
    End Sub

    Private Sub Button17_Click(sender As Object, e As EventArgs) Handles Button17.Click
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        HideMenu()
        ' upd opens as its own window instead of inside PanelForm.
        upd.Show()
    End Sub

    Private Sub Button1_Click(sender As Object, e As EventArgs) Handles Button1.Click
        RStatus.Visible = False
        ProjLoad()
        FormToPanel(Projects)
    End Sub

    Private Sub Button10_Click(sender As Object, e As EventArgs) Handles Button10.Click
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        Dim sn, c1
        sn = 1
        ' Одна строка - одна лишняя
        RiskList.DataGridView3.EndEdit()
        ' Grid row i corresponds to index i + 1 of CRisk.
        For i = 0 To RiskList.DataGridView3.RowCount - 1
            ' A row is taken when its checkbox in column 0 is ticked and CRisk(9, i + 1) is not
            ' "-"; the preceding EndEdit commits a checkbox that was just clicked.
            If CRisk(9, i + 1).ToString <> "-" And RiskList.DataGridView3.Item(0, i).Value = True Then
                ' Gives each taken risk a random opaque colour.
                clr1(i + 1) = Color.FromArgb(255, CInt(255 * Rnd()), CInt(255 * Rnd()), CInt(255 * Rnd()))
                mp(sn, 1) = CRisk(3, i + 1)
                mp(sn, 2) = CRisk(9, i + 1)
                mp(sn, 3) = CRisk(7, i + 1)
                mp(sn, 4) = CRisk(1, i + 1)
                mp(sn, 5) = CRisk(11, i + 1)

                mp(sn, 10) = CRisk(4, i + 1)

                mp(sn, 8) = clr1(i + 1)
                ' sn counts only taken rows, so three ticked rows yield slots 1 to 3.
                mp(sn, 0) = sn * 40
                sn = sn + 1
            End If
        Next
        c1 = 0
        ' The count of taken rows is stored in slot (0, 0) and bounds the loops below.
        mp(0, 0) = sn - 1
        For i = 1 To mp(0, 0)
            ' c1 starts at 0 and ends as the largest Val of slot 3; with values 8, 3 and 6, c1 = 8
            ' and c2 = 4, so a risk with 6 and slot 2 of 70 is high, and one with 3 and 70 is
            ' medium.
            If Val(mp(i, 3)) > c1 Then c1 = Val(mp(i, 3))
        Next
        Dim c2
        c2 = c1 / 2
        RiskMAP.DataGridView1.Rows.Clear()
        sn = 0
        For i = 1 To mp(0, 0)
            ' Only high is strict: a value exactly equal to c2, or exactly 50, counts on the lower
            ' side.
            If mp(i, 3) > c2 And mp(i, 2) > 50 Then
                ' High
                RiskMAP.DataGridView1.Rows.Add()
                ' Only high risks get a grid row; column 1 shows the risk's index on its colour.
                RiskMAP.DataGridView1.Item(0, sn).Value = mp(i, 4)
                RiskMAP.DataGridView1.Item(1, sn).Style.BackColor() = mp(i, 8)
                RiskMAP.DataGridView1.Item(1, sn).Value = i.ToString
                RiskMAP.DataGridView1.Item(2, sn).Value = mp(i, 10)
                RiskMAP.DataGridView1.Item(3, sn).Value = mp(i, 1)
                mp(i, 9) = "Высокий"
                sn = sn + 1
            ElseIf mp(i, 3) > c2 And mp(i, 2) <= 50 Then
                '   Mid
                mp(i, 9) = "Средний"
            ElseIf mp(i, 3) <= c2 And mp(i, 2) > 50 Then
                '   Mid
                mp(i, 9) = "Средний"
            ElseIf mp(i, 3) <= c2 And mp(i, 2) <= 50 Then
                ' Low
                mp(i, 9) = "Низкий"
            End If
        Next
        ' Walks the same risks in the same order as the loop above, so sn lands on the same grid
        ' rows.
        sn = 0
        For i = 1 To mp(0, 0)
            If mp(i, 3) > c2 And mp(i, 2) > 50 Then
                RiskMAP.DataGridView1.Item(1, sn).Style.BackColor() = mp(i, 8)
                sn = sn + 1
            End If
        Next
        MAPC()
        ' The RiskMAP button is enabled only when at least one risk classed as high produced a
        ' row.
        If RiskMAP.DataGridView1.RowCount = 0 Then
            RiskMAP.Button1.Enabled = False
        Else
            RiskMAP.Button1.Enabled = True
        End If
        FormToPanel(RiskMAP)

    End Sub

    Private Sub Button11_Click(sender As Object, e As EventArgs) Handles Button11.Click
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        FormToPanel(New VaR)
    End Sub

    Private Sub Button19_Click(sender As Object, e As EventArgs) Handles Button19.Click
        If PID.Text = "0" Then Exit Sub
        ' стерание цвета
        FormToPanel(Projects)
        ' Greys the project-dependent buttons and shows Button1 again.
        Button10.ForeColor = SystemColors.GrayText
        Button11.ForeColor = SystemColors.GrayText
        Button14.ForeColor = SystemColors.GrayText
        Button16.ForeColor = SystemColors.GrayText
        Button17.ForeColor = SystemColors.GrayText ' обновления
        Button1.Visible = True
        ' end of стирание цвета
        Label10.Text = ""
        Label11.Text = ""
    End Sub

    ''' <summary>
    ''' Expertselect runs before Experts is shown.
    ''' </summary>
    Private Sub Button14_Click_1(sender As Object, e As EventArgs) Handles Button14.Click
        If PID.Text = "0" Then Exit Sub
        RStatus.Visible = False
        Expertselect()
        FormToPanel(Experts)
    End Sub

    Private Sub Button13_Click_1(sender As Object, e As EventArgs) Handles Button13.Click
        ' Records the form shown before switching to RiskEditor.
        backform = CurForm
        FormToPanel(RiskEditor)
    End Sub

    Private Sub Button2_Click_1(sender As Object, e As EventArgs) Handles Button2.Click ' НИС 
        ' The path is built from the current directory, not the executable's folder, and the shell
        ' opens it.
        System.Diagnostics.Process.Start(CurDir() + "\Docs")
    End Sub

    Private Sub HideMenu()

    End Sub

    Private Sub ShowSubMenu(SubMenu As Panel)
        ' Opening a submenu calls HideMenu first, and a second click on a visible submenu closes
        ' it.
        If SubMenu.Visible = False Then
            HideMenu()
            SubMenu.Visible = True
        Else
            SubMenu.Visible = False
        End If
    End Sub
End Class
