Imports System.IO

Namespace TemplatesDataSetTableAdapters

    ''' <summary>
    ''' Reads and writes the licence templates (tblLicence) in the data file beside the program.
    ''' </summary>
    Public Class tblLicenceTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As TemplatesDataSet.tblLicenceDataTable) As Integer
            Return TemplatesFile.Fill(dataTable, ClearBeforeFill)
        End Function

        Public Function Update(ByVal dataTable As TemplatesDataSet.tblLicenceDataTable) As Integer
            Return TemplatesFile.Update(dataTable)
        End Function
    End Class

    ''' <summary>
    ''' Reads and writes the source-code templates (tblSource) in the data file beside the program.
    ''' </summary>
    Public Class tblSourceTableAdapter
        Inherits System.ComponentModel.Component

        Public Property ClearBeforeFill As Boolean = True

        Public Function Fill(ByVal dataTable As TemplatesDataSet.tblSourceDataTable) As Integer
            Return TemplatesFile.Fill(dataTable, ClearBeforeFill)
        End Function

        Public Function Update(ByVal dataTable As TemplatesDataSet.tblSourceDataTable) As Integer
            Return TemplatesFile.Update(dataTable)
        End Function
    End Class

    ''' <summary>
    ''' The data file Templates.xml holds both tables; each adapter reads and writes its own table
    ''' and leaves the other one as it is.
    ''' </summary>
    Friend Module TemplatesFile

        Private Function Load() As TemplatesDataSet
            Load = New TemplatesDataSet
            Load.ReadXml(Application.StartupPath & "\Templates.xml")
        End Function

        Friend Function Fill(ByVal dataTable As DataTable, ByVal booClear As Boolean) As Integer
            Dim fileTable As DataTable = Load().Tables(dataTable.TableName)
            If booClear Then dataTable.Clear()
            dataTable.Merge(fileTable)
            dataTable.AcceptChanges()
            Return fileTable.Rows.Count
        End Function

        Friend Function Update(ByVal dataTable As DataTable) As Integer
            Dim dsFile As TemplatesDataSet = Load()
            Dim changes As DataTable = dataTable.GetChanges()
            dataTable.AcceptChanges()
            With dsFile.Tables(dataTable.TableName)
                .Clear()
                .Merge(dataTable)
            End With
            ' Line breaks are written as character references, so that CR LF comes back as it was.
            Using writer As Xml.XmlWriter = Xml.XmlWriter.Create(Application.StartupPath & "\Templates.xml", New Xml.XmlWriterSettings With {.Indent = True, .NewLineHandling = Xml.NewLineHandling.Entitize})
                dsFile.WriteXml(writer)
            End Using
            If changes Is Nothing Then Return 0
            Return changes.Rows.Count
        End Function
    End Module

End Namespace
