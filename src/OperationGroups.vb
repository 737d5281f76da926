''' <summary>
''' The item groups: each has an ID, a code and a name. A group's code is its parent's code
''' followed by three digits, and a tree node's Tag is its group's code.
''' </summary>
Public Class OperationGroups

    Private m_Operation As Operations

    Public Sub New(ByVal Operation As Operations)
        m_Operation = Operation
    End Sub

    ''' <summary>
    ''' Fills the tree nested by code, expands the nodes whose codes ExpNodesCode holds and selects
    ''' the group strSelectedCode; ExpNodesCode then holds the codes of the expanded nodes.
    ''' </summary>
    Public Sub FillTree(ByVal trvGroups As TreeView, ByVal ExpNodesCode As ArrayList, ByVal strSelectedCode As String)
        Dim Nodes As New Dictionary(Of String, TreeNode)
        Dim strExpanded As New ArrayList(ExpNodesCode)

        trvGroups.Nodes.Clear()
        Dim drGroups As IDataReader = m_Operation.ExecuteReader("SELECT Code, Name FROM OperationGroups ORDER BY Code")
        While drGroups.Read()
            Dim strCode As String = drGroups("Code").ToString
            Dim ndGroup As New TreeNode(drGroups("Name").ToString)
            ndGroup.Tag = strCode
            If Nodes.ContainsKey(strCode.Substring(0, strCode.Length - 3)) Then
                Nodes(strCode.Substring(0, strCode.Length - 3)).Nodes.Add(ndGroup)
            Else
                trvGroups.Nodes.Add(ndGroup)
            End If
            Nodes(strCode) = ndGroup
        End While
        drGroups.Close()

        ExpNodesCode.Clear()
        For Each strCode As String In strExpanded
            If Nodes.ContainsKey(strCode) Then Nodes(strCode).Expand()
        Next
        For Each ndGroup As TreeNode In Nodes.Values
            If ndGroup.IsExpanded AndAlso Not ExpNodesCode.Contains(ndGroup.Tag) Then ExpNodesCode.Add(ndGroup.Tag)
        Next
        If Not IsNothing(strSelectedCode) AndAlso Nodes.ContainsKey(strSelectedCode) Then trvGroups.SelectedNode = Nodes(strSelectedCode)
    End Sub

    ''' <summary>The ID of the group with this code, 0 when there is none.</summary>
    Public Function GetID(ByVal strCode As String) As Integer
        Return CInt(m_Operation.ExecuteScalar("SELECT ID FROM OperationGroups WHERE Code = @p0", strCode))
    End Function

    ''' <summary>The code of the group with this ID, Nothing when there is none.</summary>
    Public Function GetCode(ByVal ID As Integer) As String
        Return CStr(m_Operation.ExecuteScalar("SELECT Code FROM OperationGroups WHERE ID = @p0", ID))
    End Function

    ''' <summary>Adds a group under strParentCode, at the top when it is Nothing; returns its code.</summary>
    Public Function Add(ByVal strParentCode As String, ByVal strName As String) As String
        Dim strLast As String = CStr(m_Operation.ExecuteScalar("SELECT Code FROM OperationGroups WHERE Code LIKE @p0 ORDER BY Code DESC", _
                                                              strParentCode & "___"))
        Dim strCode As String = strParentCode & "001"
        If Not IsNothing(strLast) Then strCode = strParentCode & (CInt(strLast.Substring(strLast.Length - 3)) + 1).ToString("000")
        m_Operation.ExecuteNonQuery("INSERT INTO OperationGroups (Code, Name) VALUES (@p0, @p1)", strCode, strName)
        Return strCode
    End Function

    Public Sub Rename(ByVal strCode As String, ByVal strName As String)
        m_Operation.ExecuteNonQuery("UPDATE OperationGroups SET Name = @p0 WHERE Code = @p1", strName, strCode)
    End Sub

    ''' <summary>Deletes the group; its items go back to no group (-1).</summary>
    Public Sub Delete(ByVal strCode As String)
        Dim ID As Integer = GetID(strCode)
        m_Operation.ExecuteNonQuery("UPDATE Operations SET GroupID = -1 WHERE GroupID = @p0", ID)
        m_Operation.ExecuteNonQuery("DELETE FROM OperationGroups WHERE ID = @p0", ID)
        m_Operation.Load()
    End Sub

End Class
