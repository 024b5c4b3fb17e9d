Public Class frmEditSourceCodeTemplate

    ''' <summary>
    ''' The grid edits the rows of the main form's TemplatesDataSet; the template menus read them
    ''' again at the next start.
    ''' </summary>
    Private Sub frmEditSourceCodeTemplate_Load(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles MyBase.Load
        grdTemplates.DataSource = frmMain.TemplatesDataSet
        grdTemplates.DataMember = "tblSource"
    End Sub

    Private Sub cmdSave_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdSave.Click
        grdTemplates.EndEdit()
        Me.BindingContext(frmMain.TemplatesDataSet, "tblSource").EndCurrentEdit()
        frmMain.TblSourceTableAdapter.Update(frmMain.TemplatesDataSet.tblSource)
        Me.Close()
    End Sub

    Private Sub cmdClose_Click(ByVal sender As System.Object, ByVal e As System.EventArgs) Handles cmdClose.Click
        frmMain.TemplatesDataSet.tblSource.RejectChanges()
        Me.Close()
    End Sub
End Class
