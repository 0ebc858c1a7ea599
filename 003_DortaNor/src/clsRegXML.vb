' Keeps a program's settings in two places: string values under a per-company, per-application key
' in the local machine registry, and an XML file that is read and edited through paths of element
' names joined by '|'. A clsConfig instance first fills its in-memory document through one of the
' LoadCFG overloads. The get, set, add and delete methods then each resolve a path with GetNode,
' and SaveCFG writes the document back to the file name given to the constructor. GetNode and
' parseNode share the fields TagName, cnt and RetNode, so each lookup overwrites the previous
' one's state, and two lookups must not run at once on one instance.
Imports System.IO
Imports System.Data.SqlClient
Imports Microsoft.Win32
Imports System.Xml
Imports System.Xml.XPath

Public Class clsRegXML


    ' Registry Functions
    '----------------------------------------------------------------------

    Public Class RegistryFunctions
        ''' <summary>
        ''' Company and application names that select the key Software\company\application under
        ''' HKEY_LOCAL_MACHINE for both methods.
        ''' </summary>
        Private strComp, strApp As String

        Public Sub New(ByVal strCompany As String, ByVal strAppName As String)
            strComp = strCompany
            strApp = strAppName
        End Sub

        Sub SetRegValue(ByVal strRegString As String, ByVal strValue As String)
            Try
                Dim RegKey As RegistryKey
                ' The key is opened writable and must already exist; when it is missing,
                ' OpenSubKey returns Nothing, SetValue then throws, and the exception reaches the
                ' caller.
                RegKey = Registry.LocalMachine.OpenSubKey("Software\" + strComp + "\" + strApp, True)
                RegKey.SetValue(strRegString, strValue)
                RegKey.Close()
            Catch ex As Exception
                Throw
            End Try
        End Sub
        Function GetRegValue(ByVal strRegValue As String) As String
            Try
                Dim RegKey As RegistryKey
                ' Opened read-only; any failure, including a missing key, is rethrown to the
                ' caller.
                RegKey = Registry.LocalMachine.OpenSubKey("Software\" + strComp + "\" + strApp, False)
                GetRegValue = CStr(RegKey.GetValue(strRegValue))
                RegKey.Close()
            Catch ex As Exception
                Throw
            End Try
        End Function
    End Class
    '------------------------------------------------------



    Public Class clsConfig
        ''' <summary>
        ''' Document that every clsConfig method works on; the LoadCFG overloads replace it, and
        ''' only SaveCFG writes it out.
        ''' </summary>
        Dim doc As New System.Xml.XmlDocument
        ''' <summary>
        ''' TagName holds the split path and cnt the index of the next segment to match; GetNode
        ''' sets both, and parseNode advances cnt.
        ''' </summary>
        Dim TagName() As String, cnt As Integer
        ''' <summary>
        ''' Result slot that parseNode fills while it recurses; GetNode clears it first, so an
        ''' unmatched path returns Nothing.
        ''' </summary>
        Dim RetNode As XmlNode
        Dim FileName As String


        Sub New(ByVal fname As String)
            FileName = fname
        End Sub

        ''' <summary>
        ''' The first segment is matched anywhere in the document, taking the first element in
        ''' document order, and the walk descends from there. Example: for 'config|db|server' on
        ''' &lt;config&gt;&lt;db&gt;&lt;server&gt;x&lt;/server&gt;&lt;/db&gt;&lt;/config&gt;,
        ''' TagName is {config, db, server}, the walk goes config, db, server with cnt rising 1, 2,
        ''' 3, and server is returned because its first child is text.
        ''' </summary>
        Private Function GetNode(ByVal ElemNamePath As String) As System.Xml.XmlNode
            Dim NextNode As XmlNode
            Dim nodes As XmlNodeList
            cnt = 1
            TagName = ElemNamePath.Split("|"c)
            nodes = doc.GetElementsByTagName(TagName(0))
            NextNode = nodes.Item(0)
            If NextNode IsNot Nothing Then
                RetNode = Nothing
                Call parseNode(NextNode) '  this loads RetNode by looping
                Return RetNode
            Else
                Return Nothing
            End If
        End Function
        ''' <summary>
        ''' A node with no children, or with text as its first child, ends the walk and is returned
        ''' even when segments remain, so 'config|db|server' on
        ''' &lt;config&gt;&lt;db/&gt;&lt;/config&gt; returns db. Once every segment is used, the
        ''' node is returned only if its name is the last segment; otherwise the first child named
        ''' by the next segment is followed, and with no such child RetNode stays Nothing.
        ''' </summary>
        Private Sub parseNode(ByVal parent As System.Xml.XmlNode)
            Dim i As Integer

            If parent.HasChildNodes = False Then
                RetNode = parent
            Else
                If parent.ChildNodes.Item(0).Name = "#text" Then
                    RetNode = parent
                Else
                    If cnt >= TagName.Length Then
                        If parent.Name = TagName(TagName.Length - 1) Then
                            RetNode = parent
                        Else
                            RetNode = Nothing
                        End If
                    Else
                        For i = 0 To parent.ChildNodes.Count - 1
                            If parent.ChildNodes.Item(i).Name = TagName(cnt) Then   'loop to find name
                                cnt += 1
                                Call parseNode(parent.ChildNodes.Item(i))       ' go find next one deeper
                                ' Setting i past the end stops the loop, so only the first
                                ' matching child is followed.
                                i = parent.ChildNodes.Count
                            End If
                        Next
                    End If
                End If
            End If
        End Sub

        ''' <summary>
        ''' Reports whether FileName loaded. An IOException replaces doc with an empty document,
        ''' while any other failure returns False without replacing doc here.
        ''' </summary>
        Public Function LoadCFG() As Boolean
            Try
                doc.Load(FileName)
                Return True
            Catch ex As System.IO.IOException
                doc = New System.Xml.XmlDocument
                Return False
            Catch ex As Exception
                Return False
            End Try
        End Function
        ''' <summary>
        ''' Discards the current document and starts one that holds only an empty root element named
        ''' Root; nothing reaches the file until SaveCFG.
        ''' </summary>
        Public Sub LoadCFG(ByVal Root As String)
            Try
                Dim node1 As XmlNode
                doc = New System.Xml.XmlDocument
                node1 = doc.CreateNode(System.Xml.XmlNodeType.Element, Root, "")
                doc.AppendChild(node1)
            Catch
                Throw
            End Try
        End Sub
        Public Sub LoadCFG(ByVal xDoc As XmlDocument)
            Try
                ' Cloning the whole document keeps later edits here from changing the caller's
                ' XmlDocument.
                doc = CType(xDoc.Clone, System.Xml.XmlDocument)
            Catch
                Throw
            End Try
        End Sub
        Public Sub SaveCFG()
            Try
                ' A Nothing encoding makes the writer produce UTF-8, overwriting FileName. The
                ' Finally closes the writer so the file is released even when Save throws.
                Dim writer As New System.Xml.XmlTextWriter(FileName, Nothing)
                Try
                    doc.Save(writer)
                Finally
                    writer.Close()
                End Try
            Catch
                Throw
            End Try
        End Sub
        Public Function GetElementVal(ByVal ElemNamePath As String) As String
            Try
                Dim RetStr, FirstChildName As String
                Dim CurNode As XmlNode
                RetStr = ""

                CurNode = GetNode(ElemNamePath)

                If CurNode IsNot Nothing Then
                    ' FirstChildName stays Nothing for a childless node, so the text test below
                    ' fails and an empty string comes back, as it does for element children or an
                    ' unresolved path.
                    If CurNode.HasChildNodes Then FirstChildName = CurNode.FirstChild.Name
                    If FirstChildName = "#text" Then RetStr = CurNode.InnerText
                    Return RetStr
                Else
                    Return RetStr
                End If

            Catch
                Throw
            End Try


        End Function

        Public Function SetElementVal(ByVal ElemNamePath As String, ByVal newVal As String) As Boolean
            Try

                Dim CurNode As XmlNode

                CurNode = GetNode(ElemNamePath)

                If CurNode IsNot Nothing Then
                    ' Assigning InnerText replaces all of the node's content with one text node. A
                    ' node holding child elements is left alone, and False is returned, as it is
                    ' for an unresolved path.
                    If (CurNode.HasChildNodes = False) OrElse (CurNode.FirstChild.Name = "#text") Then
                        CurNode.InnerText = newVal
                        SetElementVal = True
                    End If
                End If
            Catch
                Throw
            End Try
        End Function

        Public Function AddTextNode(ByVal ElemNamePath As String, ByVal AddStr As String) As Boolean
            Try
                Dim CurNode As XmlNode

                Dim docNode As XmlNode
                ' Example: with <config/> and path 'config|db', the walk stops at config, whose
                ' name differs from any 'db' element, so nothing is added.
                CurNode = GetNode(ElemNamePath)

                Dim nodes As XmlNodeList = doc.GetElementsByTagName(ElemNamePath.Substring(ElemNamePath.LastIndexOf("|"c) + 1))
                docNode = nodes.Item(0)

                ' The add goes ahead only when the path does not resolve, or resolves to the first
                ' element named by the path's last segment.
                If CurNode Is Nothing OrElse (docNode IsNot Nothing AndAlso CurNode.Name = docNode.Name) Then

                    ' The document is unchanged since the first lookup, so this returns the same
                    ' node; an unresolved path gives Nothing again and the function returns False.
                    CurNode = GetNode(ElemNamePath)
                    If Not (CurNode Is Nothing) And Not (AddStr = "") Then
                        Dim NewTextNode As XmlText
                        NewTextNode = doc.CreateTextNode(AddStr)

                        CurNode.AppendChild(NewTextNode)
                        ' Appending the node to its own parent moves it to the end of its
                        ' siblings; for the root element, the parent is the document itself.
                        CurNode.ParentNode.AppendChild(CurNode)
                        AddTextNode = True
                    End If
                End If

            Catch
                Throw
            End Try
        End Function

        ''' <summary>
        ''' Example: AddElement('config|db', 'server') on &lt;config&gt;&lt;db/&gt;&lt;/config&gt;
        ''' looks up 'config|db|server', stops at db, and the names match, so &lt;server/&gt; is
        ''' appended to db. If db already holds &lt;server/&gt;, the lookup returns server, the
        ''' names differ and nothing is added.
        ''' </summary>
        Public Function AddElement(ByVal ElemNamePath As String, ByVal ElemName As String) As Boolean
            Try
                Dim CurNode As XmlNode

                Dim docNode As XmlNode
                CurNode = GetNode(ElemNamePath & "|" & ElemName)

                Dim nodes As XmlNodeList = doc.GetElementsByTagName(ElemNamePath.Substring(ElemNamePath.LastIndexOf("|"c) + 1))
                docNode = nodes.Item(0)

                If CurNode Is Nothing OrElse (docNode IsNot Nothing AndAlso CurNode.Name = docNode.Name) Then


                    CurNode = GetNode(ElemNamePath)
                    ' Both tests are evaluated; an empty ElemName or an unresolved parent path
                    ' returns False.
                    If Not (CurNode Is Nothing) And Not (ElemName = "") Then
                        Dim NewElement As XmlElement

                        NewElement = doc.CreateElement(ElemName)
                        CurNode.AppendChild(NewElement)
                        CurNode.ParentNode.AppendChild(CurNode)
                        AddElement = True
                    End If
                End If


            Catch
                Throw
            End Try


        End Function

        ''' <summary>
        ''' Same lookup and duplicate check as the two-argument overload, with NewVal set as the new
        ''' element's text before it is appended.
        ''' </summary>
        Public Function AddElement(ByVal ElemNamePath As String, ByVal ElemName As String, ByVal NewVal As String) As Boolean
            Try
                Dim CurNode As XmlNode

                Dim docNode As XmlNode
                CurNode = GetNode(ElemNamePath & "|" & ElemName)

                Dim nodes As XmlNodeList = doc.GetElementsByTagName(ElemNamePath.Substring(ElemNamePath.LastIndexOf("|"c) + 1))
                docNode = nodes.Item(0)
                If CurNode Is Nothing OrElse (docNode IsNot Nothing AndAlso CurNode.Name = docNode.Name) Then

                    CurNode = GetNode(ElemNamePath)
                    If Not (CurNode Is Nothing) And Not (ElemName = "") Then
                        Dim NewElement As XmlElement

                        NewElement = doc.CreateElement(ElemName)
                        NewElement.InnerText = NewVal
                        CurNode.AppendChild(NewElement)
                        CurNode.ParentNode.AppendChild(CurNode)
                        AddElement = True
                    End If
                End If

            Catch
                Throw
            End Try


        End Function
        Public Function DeleteElement(ByVal ElemNamePath As String) As Boolean
            Dim CurNode As XmlNode

            Try
                CurNode = GetNode(ElemNamePath)
                ' A single segment naming the root element removes the root and leaves the
                ' document without one, which GetChild relies on.
                If Not CurNode Is Nothing Then
                    CurNode.ParentNode.RemoveChild(CurNode)
                    DeleteElement = True
                End If
            Catch
                Throw
            End Try
        End Function
        Public Function GetChild(ByVal Elem As String) As XmlDocument
            ' The document as it is now, put back if the copy fails or the file cannot be reloaded.
            Dim OldDoc As XmlDocument = CType(doc.Clone, System.Xml.XmlDocument)
            Try
                Dim NewRoot As XmlNode
                Dim RetDoc As New XmlDocument

                ' NewRoot stays inside the old root's subtree; appending it to the emptied
                ' document below moves it out of that subtree and makes it the root.
                NewRoot = GetNode(Elem)
                ' Removing the root element empties the document so NewRoot can become its only root
                ' element.
                DeleteElement(doc.DocumentElement.Name)

                doc.AppendChild(NewRoot)
                ' The clone is taken before the reload, so the returned document is unaffected
                ' when doc is reloaded or put back.
                RetDoc = CType(doc.Clone, System.Xml.XmlDocument)

                ' Reloading from the file restores doc, which discards any edits that were not
                ' saved; where the file cannot be loaded, the document from before is put back.
                If Not LoadCFG() Then doc = OldDoc

                Return RetDoc
            Catch
                doc = OldDoc
                Throw
            End Try
        End Function

    End Class
End Class
