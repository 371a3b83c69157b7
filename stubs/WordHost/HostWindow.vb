' The host's one window, standing in for Word's: the add-in's ribbon, the active document as
' laid out by the Word stand-in, the shapes, the print jobs and Word's status bar.
Imports Microsoft.Office.Tools.Ribbon
Imports Word = Microsoft.Office.Interop.Word

Public Class HostWindow
    Inherits Form

    Private ReadOnly _app As Word.Application
    Private ReadOnly _addIn As Microsoft.Office.Tools.AddInBase
    Private ReadOnly _toggles As New Dictionary(Of CheckBox, RibbonToggleButton)
    Private ReadOnly _document As New DocumentView()
    Private ReadOnly _shapes As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Private ReadOnly _printJobs As New ListBox With {.Dock = DockStyle.Fill, .IntegralHeight = False}
    Private ReadOnly _status As New ToolStripStatusLabel With {.Spring = True, .TextAlign = ContentAlignment.MiddleLeft}
    Private ReadOnly _timer As New Timer With {.Interval = 1000}

    Public Sub New(app As Word.Application, addIn As Microsoft.Office.Tools.AddInBase, ribbons As List(Of RibbonBase))
        _app = app
        _addIn = addIn
        Text = "Word (stand-in)"
        Size = New Size(1260, 880)
        StartPosition = FormStartPosition.Manual
        Location = Point.Empty

        ' Docked controls are placed last-added first: the status bar and ribbon, then the rest.
        Dim split As New SplitContainer With {.Dock = DockStyle.Fill}
        Controls.Add(split)
        Dim ribbonPanel As New RibbonPanel With {.Dock = DockStyle.Top}
        Controls.Add(ribbonPanel)
        Dim statusStrip As New StatusStrip With {.AutoSize = False, .Height = 24}
        statusStrip.Items.Add(_status)
        Controls.Add(statusStrip)

        For Each ribbon In ribbons
            For Each ribbonTab In ribbon.Tabs
                Dim tabLabel As New Label With {.Text = ribbonTab.Label, .AutoSize = True, .Font = New Font(Font, FontStyle.Bold)}
                ribbonPanel.Controls.Add(tabLabel)
                ribbonPanel.SetFlowBreak(tabLabel, True)
                For Each group In ribbonTab.Groups
                    ribbonPanel.Controls.Add(MakeGroup(group))
                Next
            Next
        Next

        _document.Dock = DockStyle.Fill
        AddHandler _document.CharacterClicked, Sub(position) OnCharacterClicked(position)
        split.Panel1.Controls.Add(_document)
        Dim lists As New TableLayoutPanel With {.Dock = DockStyle.Fill, .ColumnCount = 1, .RowCount = 4}
        lists.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        lists.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        lists.RowStyles.Add(New RowStyle(SizeType.AutoSize))
        lists.RowStyles.Add(New RowStyle(SizeType.Percent, 50))
        lists.Controls.Add(New Label With {.Text = "Shapes", .AutoSize = True}, 0, 0)
        lists.Controls.Add(_shapes, 0, 1)
        lists.Controls.Add(New Label With {.Text = "Print jobs", .AutoSize = True}, 0, 2)
        lists.Controls.Add(_printJobs, 0, 3)
        split.Panel2.Controls.Add(lists)
        split.SplitterDistance = 760

        ' The panes are polled once a second rather than redrawn on each change as Word's window
        ' is, so a change made outside a ribbon or document click shows up to a second late.
        AddHandler _timer.Tick, Sub() RefreshPanes()
        RefreshPanes()
        _timer.Start()
    End Sub

    ''' <summary>A ribbon group: its label around one button per control.</summary>
    Private Function MakeGroup(group As RibbonGroup) As GroupBox
        Dim box As New GroupBox With {.Text = group.Label}
        Dim width = TextRenderer.MeasureText(If(group.Label, ""), box.Font).Width + 8
        For Each item In group.Items
            width = Math.Max(width, TextRenderer.MeasureText(If(item.Label, ""), box.Font).Width + 24)
        Next
        Dim y = 20
        For Each item In group.Items
            Dim control = item
            Dim button As ButtonBase
            If TypeOf control Is RibbonToggleButton Then
                Dim check As New CheckBox With {.Appearance = Appearance.Button, .AutoCheck = False, .TextAlign = ContentAlignment.MiddleCenter}
                _toggles.Add(check, DirectCast(control, RibbonToggleButton))
                button = check
            Else
                button = New Button()
            End If
            button.Text = control.Label
            button.Location = New Point(8, y)
            button.Size = New Size(width, 26)
            AddHandler button.Click, Sub() OnRibbonClick(control)
            box.Controls.Add(button)
            y += 30
        Next
        box.Size = New Size(width + 16, y + 6)
        Return box
    End Function

    Private Sub OnRibbonClick(control As RibbonControl)
        Try
            control.PerformClick()
        Catch ex As Exception
            ' An add-in's unhandled error is reported, as Office does, and Word goes on.
            MessageBox.Show(ex.Message, control.Label, MessageBoxButtons.OK, MessageBoxIcon.Error)
        Finally
            RefreshPanes()
        End Try
    End Sub

    Private Sub OnCharacterClicked(position As Integer)
        ' A click only collapses the selection to that offset; dragging to select a span, as in
        ' Word, is not handled.
        _app.Selection.SetRange(position, position)
        RefreshPanes()
    End Sub

    Private Sub RefreshPanes()
        Try
            Dim doc = _app.ActiveDocument
            Dim shapes As New List(Of String)
            For Each s As Word.Shape In doc.Shapes
                shapes.Add(s.ToString())
            Next
            _document.ShowDocument(doc, _app.Selection.Start, _app.Selection.End)
            ShowItems(_shapes, shapes)
            ShowItems(_printJobs, _app.PrintJobs)
            _status.Text = _app.StatusBar
            For Each toggle In _toggles
                toggle.Key.Checked = toggle.Value.Checked
            Next
        Catch ex As Exception
            _status.Text = "(host could not read Word: " & ex.Message & ")"
        End Try
    End Sub

    Private Shared Sub ShowItems(list As ListBox, items As List(Of String))
        If list.Items.Cast(Of String)().SequenceEqual(items) Then Return
        list.BeginUpdate()
        list.Items.Clear()
        list.Items.AddRange(items.ToArray())
        list.EndUpdate()
    End Sub

    Protected Overrides Sub OnFormClosed(e As FormClosedEventArgs)
        _timer.Stop()
        _addIn.RunShutdown()
        MyBase.OnFormClosed(e)
    End Sub

    ''' <summary>Groups flow and wrap; the panel grows to hold them all.</summary>
    Private Class RibbonPanel
        Inherits FlowLayoutPanel

        Protected Overrides Sub OnLayout(e As LayoutEventArgs)
            MyBase.OnLayout(e)
            Dim bottom = 0
            For Each c As Control In Controls
                bottom = Math.Max(bottom, c.Bottom + c.Margin.Bottom)
            Next
            If Height <> bottom + Padding.Bottom Then Height = bottom + Padding.Bottom
        End Sub
    End Class

End Class
