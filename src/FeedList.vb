Imports System.Collections.Generic
Imports System.Linq
Imports System.Windows.Forms
Imports Microsoft.WindowsCE.Forms
Imports System.Xml

Public Class FeedList
    Public doc As New XmlDocument
    Private Sub mnuClose_Click(ByVal sender As Object, ByVal e As EventArgs) Handles mnuClose.Click
        Me.Close()
    End Sub
    Private Sub BtnAdd_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnAdd.Click
        ListBoxFeeds.Items.Add(txtFeed.Text)
        Dim root As XmlNode = doc.DocumentElement
        Dim newNode As XmlElement
        newNode = doc.CreateElement("Feed")
        newNode.InnerText = txtFeed.Text
        root.AppendChild(newNode)
        doc.Save(FeedReader.FeedFile)
    End Sub

    Private Sub BtnDelete_Click(ByVal sender As Object, ByVal e As EventArgs) Handles BtnDelete.Click
        On Error Resume Next
        ' Item(1) is taken as the root element, so the feed file must hold exactly one node, such
        ' as an XML declaration, before it.
        For intA As Integer = 0 To doc.ChildNodes.Item(1).ChildNodes.Count - 1
            Dim nodeI As XmlNode = doc.ChildNodes.Item(1).ChildNodes.Item(intA)

            Dim FeedText As String = nodeI.InnerText
            If Err.Number = 0 Then
                ' Matches on the text box, which the list selection fills, so the file entry
                ' removed is the one last selected.
                If (FeedText = txtFeed.Text) Then
                    ' Removes the matching Feed element itself, so no empty entry is left behind.
                    nodeI.ParentNode.RemoveChild(nodeI)
                    doc.Save(FeedReader.FeedFile)
                End If
            End If
        Next
        ' The list entry goes last: removing it can clear the selection, and the text box with it.
        ListBoxFeeds.Items.Remove(ListBoxFeeds.SelectedItem)

    End Sub

    Private Sub ListBoxFeeds_SelectedIndexChanged(ByVal sender As Object, ByVal e As EventArgs) Handles ListBoxFeeds.SelectedIndexChanged
        txtFeed.Text = ListBoxFeeds.Text
    End Sub

    Private Sub FeedList_Load(ByVal sender As Object, ByVal e As EventArgs) Handles MyBase.Load
        ' Add appends to this document's root element. Before the file exists, as on a first run, the
        ' document starts with the default feed that the list shows, and the file's folder is made.
        If IO.File.Exists(FeedReader.FeedFile) Then
            doc.Load(FeedReader.FeedFile)
        Else
            doc.LoadXml("<?xml version=""1.0"" encoding=""utf-8""?><FeedList><Feed>" & FeedReader.Fname & "</Feed></FeedList>")
            IO.Directory.CreateDirectory(IO.Path.GetDirectoryName(FeedReader.FeedFile))
        End If
    End Sub
End Class
