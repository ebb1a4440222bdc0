''' <summary>
''' Displays and edits a fixed ten-row grid of SPD entries (type, ident number, terminal, comment)
''' for the current bus unit, whose data lives in arrays on the Start form at row
''' Start.current_ELRETRA_MCM_no - 1. update_SPDs copies those arrays into the grid and refreshes
''' captions through load_languages, while enter_data copies the grid back. change_B toggles the
''' grid between read-only and editable, saving when it returns to read-only, and close_B asks
''' whether to save before hiding the form.
''' </summary>
Public Class SPDdevices
    Private Sub close_B_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles close_B.Click
        Dim answer As DialogResult

        ' Yes saves and hides, No hides without copying the grid into the Start arrays, and Cancel
        ' or any other result leaves the form open in its current mode.
        answer = MessageBox.Show(save_SPD_text(selected_language, 0), hint_text(selected_language, 0), MessageBoxButtons.YesNoCancel, MessageBoxIcon.Information)

        Select Case answer
            Case DialogResult.Yes
                enter_data()
                data.ReadOnly = True
                change_B.BackColor = Color.FromArgb(0, 192, 0)
                change_B.Text = languages.change_B(selected_language, 0)
                Me.Hide()

            Case DialogResult.No
                data.ReadOnly = True
                change_B.BackColor = Color.FromArgb(0, 192, 0)
                change_B.Text = languages.change_B(selected_language, 0)
                Me.Hide()

            Case DialogResult.Cancel

            Case DialogResult.Abort

            Case DialogResult.Retry

            Case DialogResult.Ignore

        End Select

    End Sub
    Private Sub SPDdevices_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim i As Integer
        Dim number As String
        location_T.Text = Start.title_T.Text
        data.ReadOnly = True
        data.Columns.Item(0).ReadOnly = True
        data.AllowUserToOrderColumns = False
        data.AllowUserToDeleteRows = False
        data.AllowUserToAddRows = False
        data.AllowUserToResizeRows = False
        data.AllowUserToResizeColumns = False
        ' Ten rows match the 0 To 9 loops in enter_data and update_SPDs, and users cannot add or
        ' delete rows, so those row indices stay valid.
        data.RowCount = 10
        data.Columns.Item(0).Width = 90
        data.Columns.Item(1).Width = 130
        data.Columns.Item(2).Width = 100
        data.Columns.Item(3).Width = 170
        data.Columns.Item(4).Width = 400
        data.Columns.Item(0).DefaultCellStyle.BackColor = Color.Beige
        data.Font = New System.Drawing.Font("Arial", 11, System.Drawing.FontStyle.Regular, System.Drawing.GraphicsUnit.Point, CType(0, Byte))
        For i = 0 To 9
            ' Str gives a leading space for non-negative numbers, so Str(3) is " 3". Substring(1)
            ' drops that space and " 0" is prepended, giving " 03". Row 10 skips the padding and
            ' stays " 10", so every label has the same width.
            number = Str(i + 1)
            If (i + 1 < 10) Then number = " 0" + number.Substring(1)
            data.Rows(i).Cells(0).Value = number
        Next
    End Sub
    Private Sub change_B_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles change_B.Click
        ' The button shows the mode: green with the change caption while read-only, red with the
        ' enter caption while editing.
        If data.ReadOnly Then
            data.ReadOnly = False
            ' Column 0 is locked again after the grid is unlocked, so row numbers cannot be
            ' edited.
            data.Columns.Item(0).ReadOnly = True
            change_B.BackColor = Color.Red
            change_B.Text = enter_B(selected_language, 0)
            ToolTip3.SetToolTip(change_B, enter_tooltip(selected_language, 0))
        Else
            data.ReadOnly = True
            enter_data()
            change_B.BackColor = Color.FromArgb(0, 192, 0)
            change_B.Text = languages.change_B(selected_language, 0)
            ToolTip3.SetToolTip(change_B, change_tooltip(selected_language, 0))
        End If
    End Sub

    Private Sub enter_data()
        Dim i As Integer
        For i = 0 To 9
            ' Unit number 1 maps to array row 0, so current_ELRETRA_MCM_no must be at least 1 for
            ' this index to be in range.
            Start.SPD_type(Start.current_ELRETRA_MCM_no - 1, i) = data.Rows(i).Cells(1).Value
            Start.SPD_identno(Start.current_ELRETRA_MCM_no - 1, i) = data.Rows(i).Cells(2).Value
            Start.SPD_terminal(Start.current_ELRETRA_MCM_no - 1, i) = data.Rows(i).Cells(3).Value
            Start.SPD_comment(Start.current_ELRETRA_MCM_no - 1, i) = data.Rows(i).Cells(4).Value
        Next
        ' Locks the grid after every save, whichever handler called it.
        data.ReadOnly = True
    End Sub
    Public Sub update_SPDs()
        Dim i As Integer
        Dim number As String
        location_T.Text = Start.title_T.Text
        data.RowCount = 10
        For i = 0 To 9
            number = Str(i + 1)
            If (i + 1 < 10) Then number = " 0" + number.Substring(1)
            data.Rows(i).Cells(0).Value = number
            data.Rows(i).Cells(1).Value = Start.SPD_type(Start.current_ELRETRA_MCM_no - 1, i)
            data.Rows(i).Cells(2).Value = Start.SPD_identno(Start.current_ELRETRA_MCM_no - 1, i)
            data.Rows(i).Cells(3).Value = Start.SPD_terminal(Start.current_ELRETRA_MCM_no - 1, i)
            data.Rows(i).Cells(4).Value = Start.SPD_comment(Start.current_ELRETRA_MCM_no - 1, i)
            ' Because this call is inside the loop, captions are refreshed once per row, ten times
            ' per update, with the same result as a single call.
            load_languages()
        Next
    End Sub
    Public Sub load_languages()
        ' Each caption reads column 0 of a language table, indexed by selected_language.
        Me.Text = titleSPDdevices(selected_language, 0)
        change_B.Text = languages.change_B(selected_language, 0)
        close_B.Text = languages.close_B(selected_language, 0)
        ELRETRA_MCM_no_L.Text = ELRETRA_MCM_busadr_L(selected_language, 0)
        description_L.Text = languages.description_L(selected_language, 0)
        data.Columns.Item(0).HeaderText = SPDno_header(selected_language, 0)
        data.Columns.Item(1).HeaderText = SPDtype_header(selected_language, 0)
        data.Columns.Item(2).HeaderText = SPDident_header(selected_language, 0)
        data.Columns.Item(3).HeaderText = SPDterminal_header(selected_language, 0)
        data.Columns.Item(4).HeaderText = SPDcomment_header(selected_language, 0)

        ToolTip3.SetToolTip(change_B, change_tooltip(selected_language, 0))
        ToolTip3.SetToolTip(close_B, close_tooltip(selected_language, 0))
    End Sub

End Class
