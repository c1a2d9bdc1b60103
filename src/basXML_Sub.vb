Imports System.Xml                                      ' XML

''' <summary>
''' Loads an XML file and returns the inner text of the first element with the given tag name
''' anywhere under the root. It returns an empty string when no such element exists or when loading
''' fails.
''' </summary>
Module basXML_Sub
    Public Function Get_Node_Data(strXMLFileName As String, strWNode As String) As String
        Dim strValue As String = ""
        Try
            Dim xDoc As New XmlDocument

            xDoc.Load(strXMLFileName)

            ' 子ノードリストを取得
            Dim xRoot As XmlElement = xDoc.DocumentElement
            Dim xNodeList As XmlNodeList = xRoot.GetElementsByTagName(strWNode)

            ' 最初のノードの値を取得
            If xNodeList.Count > 0 Then
                strValue = xNodeList.Item(0).InnerText
            End If
        Catch ex As Exception
        End Try

        Return strValue
    End Function
End Module
