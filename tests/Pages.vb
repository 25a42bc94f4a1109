Imports System.IO
Imports System.Xml.Serialization

''' <summary>Note books and pages for the tests, written in the program's own page format.</summary>
Friend Module Pages
    ''' <summary>A new empty folder: a note book.</summary>
    Function NoteBook() As String
        Dim folder As String = Path.Combine(Path.GetTempPath(), "looseleaf-" & Guid.NewGuid().ToString("N"))
        Directory.CreateDirectory(folder)
        Return folder
    End Function

    ''' <summary>The RTF of a note that holds text.</summary>
    Function Rtf(ByVal text As String) As String
        Using box As New lsfrtfboxx.lsfrtfbox()
            box.Text = text
            Return box.Rtf
        End Using
    End Function

    ''' <summary>Writes a page (xmlclass) that holds text; run on the program's thread.</summary>
    Function Page(ByVal folder As String, ByVal name As String, ByVal text As String) As String
        Dim file As String = Path.Combine(folder, name & ".hrk")
        Dim xml As New looseleaf.メインウィンドウ.xmlclass
        xml.createuser = "tester"
        xml.notertf = Rtf(text)
        xml.notelength = CStr(text.Length)
        xml.group = ""
        Using stream As New FileStream(file, FileMode.Create)
            Dim serializer As New XmlSerializer(GetType(looseleaf.メインウィンドウ.xmlclass))
            serializer.Serialize(stream, xml)
        End Using
        Return file
    End Function
End Module
