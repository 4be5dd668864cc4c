Namespace MimeTo
Public Class MainForm

    ''' <summary>
    ''' Holds the lookup tables for the selected module family; ReLoadDetailData replaces them, and
    ''' DecodeRow reads them for every row.
    ''' </summary>
    Private ModulesData As New ValreVia.ModulesData

    Private Sub MainForm_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        ' Setting the index raises SelectedIndexChanged if the index actually changes, which loads
        ' family 0's tables before any row exists, so its decode loop has nothing to do yet.
        ModuleTypeComboBox.SelectedIndex = 0
        For Offset As Integer = 0 To 127
            ' Rows.Add returns the new row's index, so each offset 0..127 gets one row seeded with
            ' "00" and decoded at once; DecodeRow takes the offset from Row.Index, so row order
            ' must match byte order.
            DecodeRow(DetailGrid.Rows(DetailGrid.Rows.Add(Offset, "00")))
        Next
    End Sub

    Private Sub ModuleTypeComboBox_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles ModuleTypeComboBox.SelectedIndexChanged
        ' Typed values stay in place; only the tables change, so every row is decoded again to
        ' refresh its Field and Meaning cells.
        ModulesData.ReLoadDetailData(ModuleTypeComboBox.SelectedIndex)
        For Each Row As DataGridViewRow In DetailGrid.Rows
            DecodeRow(Row)
        Next
    End Sub

    Private Sub DetailGrid_CellValueChanged(ByVal sender As System.Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles DetailGrid.CellValueChanged
        ' DecodeRow writes the Field and Meaning cells, which raises this event again for other
        ' columns; the column check stops those writes from decoding the row again.
        If e.ColumnIndex = ValueColumn.Index Then DecodeRow(DetailGrid.Rows(e.RowIndex))
    End Sub

    Private Sub AboutToolStripMenuItem_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles AboutToolStripMenuItem.Click
        AboutForm.ShowDialog(Me)
    End Sub

    ' Meaning of one byte from the tables: its whole-byte code, else for the flag offsets 3..10
    ' the entry of every set bit, then every DefineOptions row whose masked value matches.
    Private Sub DecodeRow(ByVal Row As DataGridViewRow)
        Dim Offset As Integer = Row.Index
        Dim Meanings As New List(Of String)
        Dim MeaningColor As Color = Color.Empty
        Dim ByteValue As Byte
        Row.Cells(FieldColumn.Index).Value = ModulesData.Properties(Offset)
        ' Text that is not one hex byte, such as "ZZ" or an empty cell, skips all matching, so the
        ' Meaning cell and its colour are cleared.
        If Byte.TryParse(CStr(Row.Cells(ValueColumn.Index).Value), Globalization.NumberStyles.HexNumber, Nothing, ByteValue) Then
            ' Values holds two-digit uppercase hex codes, and Options holds the text at the same
            ' position.
            Dim Position As Integer = Array.IndexOf(ModulesData.Values(Offset), ByteValue.ToString("X2"))
            If Position >= 0 Then
                Meanings.Add(ModulesData.Options(Offset)(Position))
            ElseIf Offset >= 3 And Offset <= 10 Then
                For Bit As Integer = 0 To 7
                    Position = Array.IndexOf(ModulesData.Values(Offset), (1 << Bit).ToString("X2"))
                    If (ByteValue And (1 << Bit)) <> 0 AndAlso Position >= 0 Then Meanings.Add(ModulesData.Options(Offset)(Position))
                Next
            End If
            ' A DefineOptions row is {mask, expected, colour, text} with mask and expected in
            ' binary: mask "11110000" (240) and expected "01000000" (64) match byte 42 hex,
            ' because 66 And 240 = 64.
            For Index As Integer = 0 To 64
                Dim DefineOption As Object() = ModulesData.DefineOptions(Offset, Index)
                If DefineOption IsNot Nothing AndAlso (ByteValue And Convert.ToInt32(DefineOption(0), 2)) = Convert.ToInt32(DefineOption(1), 2) Then
                    ' Only the first matching row sets the colour; later matches add text only.
                    If MeaningColor.IsEmpty Then MeaningColor = DefineOption(2)
                    Meanings.Add(DefineOption(3))
                End If
            Next
        End If
        Row.Cells(MeaningColumn.Index).Value = String.Join("; ", Meanings)
        Row.Cells(MeaningColumn.Index).Style.BackColor = MeaningColor
    End Sub
End Class
End Namespace
