Imports System.Xml

''' <summary>
''' The settings that the program reads from its settings file (Form1.settingsxml0), one String a
''' setting, Set01 to Set22 of the file's Data element.
''' </summary>
Module B02_Read

    Public set001, set002, set003, set004, set005, set006, set007, set008, set009, set010, set011 As String
    Public set012, set013, set014, set015, set016, set017, set018, set019, set020, set021, set022 As String

    Public Sub ReadSettings()
        Dim xmldoc As New XmlDocument
        Try
            xmldoc.Load(Form1.settingsxml0)
            set001 = xmldoc.SelectSingleNode("Data/Set01").InnerText
            set002 = xmldoc.SelectSingleNode("Data/Set02").InnerText
            set003 = xmldoc.SelectSingleNode("Data/Set03").InnerText
            set004 = xmldoc.SelectSingleNode("Data/Set04").InnerText
            set005 = xmldoc.SelectSingleNode("Data/Set05").InnerText
            set006 = xmldoc.SelectSingleNode("Data/Set06").InnerText
            set007 = xmldoc.SelectSingleNode("Data/Set07").InnerText
            set008 = xmldoc.SelectSingleNode("Data/Set08").InnerText
            set009 = xmldoc.SelectSingleNode("Data/Set09").InnerText
            set010 = xmldoc.SelectSingleNode("Data/Set10").InnerText
            set011 = xmldoc.SelectSingleNode("Data/Set11").InnerText
            set012 = xmldoc.SelectSingleNode("Data/Set12").InnerText
            ' Preferences store an empty separator as "0", which stands for "/".
            If set012 = "0" Then set012 = "/"
            set013 = xmldoc.SelectSingleNode("Data/Set13").InnerText
            set014 = xmldoc.SelectSingleNode("Data/Set14").InnerText
            set015 = xmldoc.SelectSingleNode("Data/Set15").InnerText
            set016 = xmldoc.SelectSingleNode("Data/Set16").InnerText
            set017 = xmldoc.SelectSingleNode("Data/Set17").InnerText
            set018 = xmldoc.SelectSingleNode("Data/Set18").InnerText
            set019 = xmldoc.SelectSingleNode("Data/Set19").InnerText
            set020 = xmldoc.SelectSingleNode("Data/Set20").InnerText
            set021 = xmldoc.SelectSingleNode("Data/Set21").InnerText
            set022 = xmldoc.SelectSingleNode("Data/Set22").InnerText
        Catch excep As Exception
            MsgBox("Application has encountered an error in reading its file")
        End Try
    End Sub

    ''' <summary>
    ''' The n-th field, counted from 1, of text cut at each separator; "" past the last field. For
    ''' "245, 222, 179" and "," field 2 is " 222".
    ''' </summary>
    Public Function NthField(ByVal text As String, ByVal separator As String, ByVal n As Integer) As String
        Dim fields() As String = Split(text, separator)
        If n < 1 Or n > fields.Length Then Return ""
        Return fields(n - 1)
    End Function

End Module
