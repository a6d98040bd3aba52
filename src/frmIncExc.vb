''' <summary>
''' Edits two shared lists of entries, one for includes and one for excludes, held on clsCommon. On
''' Load each list box is filled from its shared list, and on Closing the box contents are written
''' back. Each side has a text box, a list box and a single button whose caption sets what a click
''' does. Focusing the text box sets the caption to "Add" and selecting a list item sets it to
''' "Del". The click handlers branch on that caption text, so the captions must match the Case
''' strings exactly.
''' </summary>
Public Class frmIncExc
    Private C As clsCommon

    Public Sub New()
        MyBase.New()
        InitializeComponent()
    End Sub

    Private Sub btnInclude_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnInclude.Click
        Select Case btnInclude.Text
            Case "Add"
                ' "*." is the starter text the box is reset to, so adding it unchanged is ignored.
                ' Refocusing the box keeps the button caption on "Add" for the next entry.
                If txtInclude.Text <> "*." Then
                    lstInclude.Items.Add(txtInclude.Text)
                    With txtInclude
                        .Text = "*."
                        .Focus()
                    End With
                End If

            Case "Del"
                ' SelectedIndex is -1 when nothing is selected, so "Del" with no selection does
                ' nothing.
                If lstInclude.SelectedIndex >= 0 Then
                    lstInclude.Items.RemoveAt(lstInclude.SelectedIndex)
                End If
        End Select
    End Sub

    Private Sub btnExclude_Click(ByVal sender As Object, ByVal e As System.EventArgs) Handles btnExclude.Click
        Select Case btnExclude.Text
            Case "Add"
                If txtExclude.Text <> "*." Then
                    lstExclude.Items.Add(txtExclude.Text)
                    With txtExclude
                        .Text = "*."
                        .Focus()
                    End With
                End If

            Case "Del"
                If lstExclude.SelectedIndex >= 0 Then
                    lstExclude.Items.RemoveAt(lstExclude.SelectedIndex)
                End If
        End Select
    End Sub

    Private Sub lstInclude_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstInclude.SelectedIndexChanged
        btnInclude.Text = "Del"
    End Sub

    Private Sub lstExclude_SelectedIndexChanged(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles lstExclude.SelectedIndexChanged
        btnExclude.Text = "Del"
    End Sub

    Private Sub txtInclude_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtInclude.GotFocus
        btnInclude.Text = "Add"
    End Sub

    Private Sub txtExclude_GotFocus(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles txtExclude.GotFocus
        btnExclude.Text = "Add"
    End Sub

    Private Sub frmIncExc_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        Dim strItem As String
        ' Empty strings in the shared list are skipped rather than shown as blank rows.
        For Each strItem In clsCommon.arrIncludes
            If strItem <> "" Then
                lstInclude.Items.Add(strItem)
            End If
        Next
        For Each strItem In clsCommon.arrExcludes
            If strItem <> "" Then
                lstExclude.Items.Add(strItem)
            End If
        Next
    End Sub

    Private Sub frmIncExc_Closing(ByVal sender As System.Object, ByVal e As System.ComponentModel.CancelEventArgs) Handles MyBase.Closing
        Dim strItem As String

        ' Both shared lists are cleared and refilled, so the list box contents fully replace them,
        ' minus any empty items.
        clsCommon.arrIncludes.Clear()
        clsCommon.arrExcludes.Clear()
        For Each strItem In lstInclude.Items
            If strItem <> "" Then clsCommon.arrIncludes.Add(strItem)
        Next
        For Each strItem In lstExclude.Items
            If strItem <> "" Then clsCommon.arrExcludes.Add(strItem)
        Next
    End Sub
End Class
