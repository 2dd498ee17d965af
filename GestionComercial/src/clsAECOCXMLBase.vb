''' <summary>
''' Writes an AECOC XML document line by line to file number 1, which every method shares, so
''' CreateAECOCXMLFile must run first and CloseAECOCXMLFile last. Between those calls, elements are
''' written either whole, through AddElement or AddElementAndAttribute, or in steps. The stepwise
''' form is OpenElement with LeaveElementOpen, then AddAttribute calls, then AddEndTag. Values are
''' escaped for XML and empty values are skipped.
''' </summary>
<System.Runtime.InteropServices.ProgId("clsAECOCXMLBase_NET.clsAECOCXMLBase")>
Public Class clsAECOCXMLBase
    'Create AECOC XML file

    Public Sub CreateAECOCXMLFile(ByVal AECOCXMLFilePath As String, ByVal AECOCXMLDocument As String, ByVal DocumentDateTime As String, ByVal DocumentFunction As String)

        ' OpenMode.Output creates or overwrites the file, and file number 1 stays open until
        ' CloseAECOCXMLFile.
        FileOpen(1, AECOCXMLFilePath, OpenMode.Output)
        PrintLine(1, "<?xml version='1.0' encoding='ISO-8859-1'?>")
        ' The root start tag is left unclosed. CloseAECOCXMLFile later writes its end tag, so it
        ' must receive the same document name.
        PrintLine(1, "<" & AECOCXMLDocument & " creationDate='" & DocumentDateTime & "' documentStatus='" & DocumentFunction & "' contentVersion='AECOCv1.0' documentStructureVersion='1.0' lastUpdateDate='2002-01-24'>")

    End Sub

    Public Sub CloseAECOCXMLFile(ByRef AECOCXMLDocument As String)

        ' The root end tag has to be written while file number 1 is still open.
        CloseElement(AECOCXMLDocument)

        FileClose(1)

    End Sub
    'Open Element
    Public Sub OpenElement(ByRef ElementName As String, Optional ByRef LeaveElementOpen As Boolean = False)
        Dim ElementEndTag As String

        ElementEndTag = ">"

        If LeaveElementOpen Then
            ElementEndTag = ""
        End If

        ' Print writes "<name" without a newline, so AddAttribute can append to the same line
        ' until AddEndTag writes ">".
        If ElementEndTag = "" Then
            'Attributes to be added
            Print(1, "<" & Trim(ElementName))

        Else
            'Attributes NOT to be added
            PrintLine(1, "<" & Trim(ElementName) & ElementEndTag)

        End If

    End Sub
    'Close Element
    Public Sub CloseElement(ByRef ElementName As String)

        PrintLine(1, "</" & Trim(ElementName) & ">")

    End Sub
    'Add End Tag to complete element and enable attributes to be added
    Public Sub AddEndTag()

        PrintLine(1, ">")

    End Sub
    'Add element
    Public Sub AddElement(ByRef ElementName As String, ByRef ElementValue As String)
        ' An empty value writes nothing, not even an empty element.
        If ElementValue <> "" Then
            PrintLine(1, "<" & ElementName & ">" & System.Security.SecurityElement.Escape(Trim(ElementValue)) & "</" & ElementName & ">")
        End If
    End Sub

    'Add attribute
    Public Sub AddAttribute(ByRef AttributeName As String, ByRef AttributeValue As String)
        If AttributeValue <> "" Then
            Print(1, " " & AttributeName & "='" & System.Security.SecurityElement.Escape(AttributeValue) & "'")
        End If
    End Sub
    Public Sub AddElementAndAttribute(ByRef ElementName As String, ByRef ElementValue As String, ByRef AttributeName As String, ByRef AttributeValue As String, ByRef CloseElement As Boolean)

        Dim strAttribute As String
        Dim strElementEnd As String

        If AttributeValue <> "" Then
            strAttribute = AttributeName & "='" & System.Security.SecurityElement.Escape(AttributeValue) & "'"
        End If

        If CloseElement Then
            strElementEnd = "</" & ElementName & ">"
        End If

        ' With CloseElement False, only the start tag and value are written,
        ' leaving the element open for child elements.
        If ElementValue <> "" Or CloseElement = False Then
            If strAttribute <> "" Then
                ' For example, ("Qty", " 5 ", "unit", "KG", True) writes <Qty unit='KG'>5</Qty>.
                PrintLine(1, "<" & ElementName & " " & strAttribute & ">" & System.Security.SecurityElement.Escape(Trim(ElementValue)) & strElementEnd)
            ElseIf CloseElement = False Then
                PrintLine(1, "<" & ElementName & ">" & System.Security.SecurityElement.Escape(Trim(ElementValue)))
            Else
                ' This is reached only when CloseElement is True, which means the value is
                ' non-empty and AddElement will write it.
                AddElement(ElementName, ElementValue)
            End If
        End If

    End Sub
End Class
