' Stand-in server: the services' state. Tables of rows of named text fields, kept in memory and
' saved to state/data.xml after every change. At first start (or after --reset) it is read from the
' committed seed.xml. In both files each element is one row of the table its name gives, and its
' attributes are the row's fields.
Module Store
    Private ReadOnly Tables As New Dictionary(Of String, List(Of Dictionary(Of String, String)))(StringComparer.OrdinalIgnoreCase)

    Private Function DataFile() As String
        Return Path.Combine(StateDir, "data.xml")
    End Function

    Sub Reset()
        If File.Exists(DataFile()) Then File.Delete(DataFile())
    End Sub

    Sub Load()
        Dim source = If(File.Exists(DataFile()), DataFile(), Path.Combine(BaseDir, "seed.xml"))
        Tables.Clear()
        For Each el In XDocument.Load(source).Root.Elements()
            Dim row As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
            For Each a In el.Attributes()
                row(a.Name.LocalName) = a.Value
            Next
            Rows(el.Name.LocalName).Add(row)
        Next
        Save()
        Console.WriteLine("state read from " & source)
    End Sub

    Sub Save()
        Dim root As New XElement("state")
        For Each t In Tables
            For Each row In t.Value
                root.Add(New XElement(t.Key, row.Select(Function(f) New XAttribute(f.Key, f.Value))))
            Next
        Next
        root.Save(DataFile())
    End Sub

    ''' <summary>The rows of a table (an empty table when it has none yet).</summary>
    Function Rows(table As String) As List(Of Dictionary(Of String, String))
        If Not Tables.ContainsKey(table) Then Tables(table) = New List(Of Dictionary(Of String, String))
        Return Tables(table)
    End Function

    ''' <summary>A field of a row, "" when the row lacks it.</summary>
    Function Value(row As Dictionary(Of String, String), field As String) As String
        Return If(row IsNot Nothing AndAlso row.ContainsKey(field), row(field), "")
    End Function

    ''' <summary>Adds a row from name/value pairs, e.g. Add("sms", "no", "555", "text", "hi"), and saves.</summary>
    Function Add(table As String, ParamArray fieldsAndValues As String()) As Dictionary(Of String, String)
        Dim row As New Dictionary(Of String, String)(StringComparer.OrdinalIgnoreCase)
        For i = 0 To fieldsAndValues.Length - 2 Step 2
            row(fieldsAndValues(i)) = fieldsAndValues(i + 1)
        Next
        Rows(table).Add(row)
        Save()
        Return row
    End Function
End Module
