Imports System.Data.SqlClient

Public Class FrmHPXX
    Dim db As DataBase

    Dim dvYD, dvMain As DataView
    Dim conn As SqlConnection
    Dim dTable As DataTable
    Dim m_strFlag As String
    Dim m_bIsYD As Boolean
    Dim m_strBM As String
    Dim m_strYDBM As String
    Dim m_strZDM As String
    ''' <summary>
    ''' This holds the ID of the row being edited; Save uses it as the target and clears it
    ''' afterwards.
    ''' </summary>
    Dim m_strID As String
    Dim m_strCPTM As String

    Private Sub FrmHPXX_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        db = New DataBase
        ' The goods list is read from 货品表 sorted by 编码 and bound straight to the grid; Save calls
        ' this handler again to refresh the grid after an update.
        dvMain = db.GetDataView("select * from 货品表 order by 编码")
        dgvInfo.DataSource = dvMain
    End Sub

    Private Sub btnClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnClose.Click
        Me.Close()
    End Sub

    ''' <summary>
    ''' Only hides the panel; this handler leaves its fields as they are.
    ''' </summary>
    Private Sub btnQuitYD_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnQuitYD.Click
        ' Because m_strID stays set, a later Save still updates the last row that was loaded.
        grpYD.Visible = False
    End Sub

    Private Sub txtBM_Enter(ByVal sender As Object, ByVal e As System.EventArgs) Handles txtBM.Enter
        txtBM.Focus()
    End Sub

    Private Sub btnSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles btnSave.Click
        Save()
    End Sub

    ''' <summary>
    ''' Double-click edits through the toolbar handler with Nothing for sender and e, which
    ''' tsbEdit_Click must tolerate.
    ''' </summary>
    Private Sub dgvInfo_CellDoubleClick(ByVal sender As Object, ByVal e As System.Windows.Forms.DataGridViewCellEventArgs) Handles dgvInfo.CellDoubleClick
        tsbEdit_Click(Nothing, Nothing)
    End Sub

    Private Sub tsbEdit_Click(ByVal sender As Object, ByVal e As EventArgs) Handles tsbEdit.Click
        ' With no current row the handler exits before anything is filled in, so the panel is not
        ' shown.
        If dgvInfo.CurrentRow Is Nothing Then Exit Sub
        With dgvInfo.CurrentRow
            txtBM.Text = .Cells("编码").Value.ToString
            txtName.Text = .Cells("名称").Value.ToString
            txtPY.Text = .Cells("拼音").Value.ToString
            txtGG.Text = .Cells("规格").Value.ToString
            cboDW.Text = .Cells("单位").Value.ToString
            ' The ID is captured with the field values so that Save updates this row and not
            ' whichever row is current at save time.
            m_strID = .Cells("ID").Value.ToString
        End With
        ' The panel is shown only after every field has been filled from the row.
        grpYD.Visible = True
    End Sub

    Private Sub Save()
        ' Without a loaded row there is nothing to update: an unset or cleared ID compares equal
        ' to "" and ends the save here.
        If m_strID = "" Then Exit Sub
        ' Five columns are written from the edit controls in one parameterized update; the ID
        ' itself is never changed.
        SQLHelper.ExecuteNonQuery("update 货品表 set 编码=@bm,名称=@mc,拼音=@py,规格=@gg,单位=@dw where ID=@id", New SqlParameter("@bm", txtBM.Text), _
            New SqlParameter("@mc", txtName.Text), New SqlParameter("@py", txtPY.Text), New SqlParameter("@gg", txtGG.Text), New SqlParameter("@dw", cboDW.Text), New SqlParameter("@id", m_strID))
        FrmHPXX_Load(Nothing, Nothing)
        grpYD.Visible = False
        ' Clearing the ID after the reload means a second Save without a new edit does nothing.
        m_strID = ""
    End Sub
End Class
