' Runs clean-up actions on the active Word document through the add-in's Application object, and
' opens Control Panel applets. Each document action hides the form, works on the current selection
' or the whole document, then closes the form. The Control Panel buttons leave the form open.
Option Explicit On
Imports System.Windows.Forms
Imports Microsoft.Office.Interop
Imports Microsoft.VisualBasic.ApplicationServices
Public Class FrmUtility

    Private Sub FrmUtility_Load(ByVal sender As System.Object, ByVal e As _
System.EventArgs) Handles MyBase.Load
        Try
            ' If initialisation fails, the form closes before its title and icon are set. Any
            ' exception in this handler is swallowed, so the form can still show with its default
            ' title or icon.
            If Not InitApp(True) Then
                Me.Close()
                Exit Sub
            End If
            Me.Text = GetJudul("Utility", True)
            Me.Icon = ModConfig.FrmUtamaX.Icon

        Catch ex As Exception
        End Try

    End Sub


    Private Sub CmdSetting_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdSetting.Click
        ' Opened modeless, so this form stays open alongside the settings form.
        Dim s As New FrmSetting()
        s.Show()
    End Sub

    Private Sub CmdHapusGarisDatar_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdHapusGarisDatar.Click
        ' Hidden first so the form does not sit over the document while the action runs.
        Me.Hide()
        HapusGarisDatar_Cara2()
        Me.Close()
    End Sub

    Private Sub CmdHapusGarisPinggir_Click(ByVal sender As System.Object, ByVal e As _
     System.EventArgs) Handles CmdHapusGarisPinggir.Click
        Me.Hide()
        HapusGarisPinggir_Cara2()
        Me.Close()
    End Sub

    Private Sub CmdHapusBarisKosong_Click(ByVal sender As System.Object, ByVal e As _
     System.EventArgs) Handles CmdHapusBarisKosong.Click
        Me.Hide()
        Dim result As Integer
        result = MsgBox("Posisi kursor harus pada akhir akta" & vbCr & _
                        "Hapus sisa baris kosong?", MsgBoxStyle.YesNo, "Konfirmasi")
        ' No leaves the document unchanged.
        If result = MsgBoxResult.Yes Then
            With Globals.ThisAddIn.Application
                ' Extends the selection from the cursor to the end of the document, so the
                ' backspace deletes everything after the cursor. That is why the prompt insists
                ' the cursor be at the end.
                .Selection.EndKey(Microsoft.Office.Interop.Word.WdUnits.wdStory, _
                                  Microsoft.Office.Interop.Word.WdMovementType.wdExtend)
                .Selection.TypeBackspace()
            End With
        End If
        Me.Close()


    End Sub

    Private Sub CmdHapusTabStops_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdHapusTabStops.Click
        Me.Hide()
        With Globals.ThisAddIn.Application
            ' Selecting the whole main story makes ClearAll remove tab stops from every paragraph
            ' in it.
            .Selection.WholeStory()
            .Selection.ParagraphFormat.TabStops.ClearAll()
        End With
        Me.Close()

    End Sub


    Private Sub CmdHapusTrackChanges_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdHapusTrackChanges.Click
        Me.Hide()
        With Globals.ThisAddIn.Application
            .Selection.WholeStory()
            ' After all changes are accepted, the view switches to Final with markup hidden, so no
            ' revision marks stay visible.
            .WordBasic.AcceptAllChangesInDoc()
            With .ActiveWindow.View
                .ShowRevisionsAndComments = False
                .RevisionsView = Microsoft.Office.Interop.Word.WdRevisionsView.wdRevisionsViewFinal
            End With
        End With

        Me.Close()

    End Sub

    Private Sub CmdTutup_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdTutup.Click

        Me.Close()

    End Sub


    Private Sub FrmUtility_KeyDown(ByVal sender As System.Object, ByVal e As _
    System.Windows.Forms.KeyEventArgs) Handles Me.KeyDown
        If e.KeyCode = Keys.Escape Then
            Me.Close()
        End If
    End Sub

    Private Sub CmdOdbcManager_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdOdbcManager.Click
        ' Shell starts the applet and returns without waiting for it to close.
        Shell("rundll32.exe shell32.dll,Control_RunDLL odbccp32.cpl", AppWinStyle.MinimizedFocus)
    End Sub

    Private Sub CmdRegionalOptional_Click(ByVal sender As System.Object, ByVal e As _
    System.EventArgs) Handles CmdRegionalOptional.Click
        Shell("rundll32.exe shell32.dll,Control_RunDLL intl.cpl,,0", AppWinStyle.MinimizedFocus)
    End Sub
End Class
