' Stand-in for Stimulsoft.Report.StiReport and Stimulsoft.Report.StiReportLanguageType, the report
' renderer and designer that the Print and Design buttons use. It keeps only what the forms call:
' ScriptLanguage, Load, Compile, the default property Item, RegData, Show and Design.
' A layout (.mrt) here is a small XML file whose ReportName element names the report; Show opens
' a preview window and Design a window with the layout and the data, both titled with that name.
Namespace Stimulsoft.Report

    Public Enum StiReportLanguageType
        VB
    End Enum

    Public Class StiReport
        Private mLayout As String = ""
        Private mReportName As String = ""
        Private mVariables As New Dictionary(Of String, Object)
        Private mData As DataSet

        Public Property ScriptLanguage As StiReportLanguageType

        ''' <summary>
        ''' Reads the layout file; a missing file throws FileNotFoundException, as a real load does.
        ''' </summary>
        Public Sub Load(ByVal path As String)
            Dim mDoc As New System.Xml.XmlDocument
            mLayout = System.IO.File.ReadAllText(path)
            mDoc.LoadXml(mLayout)
            mReportName = mDoc.SelectSingleNode("/StiReport/ReportName").InnerText
        End Sub

        Public Sub Compile()
        End Sub

        ''' <summary>
        ''' A report variable, by name.
        ''' </summary>
        Default Public Property Item(ByVal name As String) As Object
            Get
                Return mVariables(name)
            End Get
            Set(ByVal value As Object)
                mVariables(name) = value
            End Set
        End Property

        Public Sub RegData(ByVal data As DataSet)
            mData = data
        End Sub

        ''' <summary>
        ''' Preview: a window titled with the report name, listing the variables and the rows of
        ''' the registered tables.
        ''' </summary>
        Public Sub Show()
            OpenWindow("Preview: " & mReportName, DataText())
        End Sub

        ''' <summary>
        ''' Designer: a window titled with the report name, showing the layout and the data it
        ''' was given.
        ''' </summary>
        Public Sub Design()
            OpenWindow("Design: " & mReportName, mLayout & vbCrLf & DataText())
        End Sub

        Private Function DataText() As String
            Dim mText As New System.Text.StringBuilder
            mText.AppendLine("[Variables]")
            For Each mPair As KeyValuePair(Of String, Object) In mVariables
                mText.AppendLine(mPair.Key & " = " & CStr(mPair.Value))
            Next
            If mData IsNot Nothing Then
                For Each mTable As DataTable In mData.Tables
                    mText.AppendLine("[" & mTable.TableName & "] " & mTable.Rows.Count & " rows")
                    Dim mColumns As New List(Of String)
                    For Each mColumn As DataColumn In mTable.Columns
                        mColumns.Add(mColumn.ColumnName)
                    Next
                    mText.AppendLine(String.Join(vbTab, mColumns))
                    For Each mRow As DataRow In mTable.Rows
                        Dim mValues As New List(Of String)
                        For Each mValue As Object In mRow.ItemArray
                            mValues.Add(CStr(If(IsDBNull(mValue), "", mValue)))
                        Next
                        mText.AppendLine(String.Join(vbTab, mValues))
                    Next
                Next
            End If
            Return mText.ToString()
        End Function

        Private Sub OpenWindow(ByVal title As String, ByVal content As String)
            Dim mForm As New Form
            Dim mBox As New TextBox
            mBox.Multiline = True
            mBox.ReadOnly = True
            mBox.WordWrap = False
            mBox.ScrollBars = ScrollBars.Both
            mBox.Dock = DockStyle.Fill
            mBox.Text = content
            mForm.Text = title
            mForm.Size = New Size(800, 600)
            mForm.Controls.Add(mBox)
            mForm.Show()
        End Sub
    End Class

End Namespace
