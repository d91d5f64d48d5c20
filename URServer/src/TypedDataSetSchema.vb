''' <summary>The body that generated code repeats in every typed table's GetTypedTableSchema, written once for the
''' tables of all this project's typed datasets: the table's complex type, with the data set's schema added to the set.</summary>
Friend Module TypedDataSetSchema

    ''' <summary>
    ''' The type is a sequence of XSD elements followed by one diffgram element, with fixed
    ''' attributes naming the data set's namespace and the table type; the data set's schema is
    ''' added to xs unless an identical one is already there.
    ''' </summary>
    Friend Function TypedTableSchema(ByVal xs As Global.System.Xml.Schema.XmlSchemaSet, ByVal ds As Global.System.Data.DataSet, ByVal tableTypeName As String) As Global.System.Xml.Schema.XmlSchemaComplexType
        Dim type As Global.System.Xml.Schema.XmlSchemaComplexType = New Global.System.Xml.Schema.XmlSchemaComplexType()
        Dim sequence As Global.System.Xml.Schema.XmlSchemaSequence = New Global.System.Xml.Schema.XmlSchemaSequence()
        Dim any1 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any1.Namespace = "http://www.w3.org/2001/XMLSchema"
        ' MinOccurs 0 with MaxOccurs Decimal.MaxValue allows any number of schema elements, while
        ' the diffgram element below must appear exactly once.
        any1.MinOccurs = New Decimal(0)
        any1.MaxOccurs = Decimal.MaxValue
        any1.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
        sequence.Items.Add(any1)
        Dim any2 As Global.System.Xml.Schema.XmlSchemaAny = New Global.System.Xml.Schema.XmlSchemaAny()
        any2.Namespace = "urn:schemas-microsoft-com:xml-diffgram-v1"
        any2.MinOccurs = New Decimal(1)
        any2.ProcessContents = Global.System.Xml.Schema.XmlSchemaContentProcessing.Lax
        sequence.Items.Add(any2)
        Dim attribute1 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute1.Name = "namespace"
        attribute1.FixedValue = ds.Namespace
        type.Attributes.Add(attribute1)
        Dim attribute2 As Global.System.Xml.Schema.XmlSchemaAttribute = New Global.System.Xml.Schema.XmlSchemaAttribute()
        attribute2.Name = "tableTypeName"
        attribute2.FixedValue = tableTypeName
        type.Attributes.Add(attribute2)
        type.Particle = sequence
        ' The data set's schema, as its GetSchemaSerializable gives it.
        Dim stream As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
        ds.WriteXmlSchema(New Global.System.Xml.XmlTextWriter(stream, Nothing))
        ' The stream is rewound to the start so that XmlSchema.Read sees the schema just written.
        stream.Position = 0
        Dim dsSchema As Global.System.Xml.Schema.XmlSchema = Global.System.Xml.Schema.XmlSchema.Read(New Global.System.Xml.XmlTextReader(stream), Nothing)
        ' The schema is compared byte by byte with each schema already in the set for the same
        ' target namespace, so that adding it twice is avoided.
        If xs.Contains(dsSchema.TargetNamespace) Then
            Dim s1 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Dim s2 As Global.System.IO.MemoryStream = New Global.System.IO.MemoryStream()
            Try
                Dim schema As Global.System.Xml.Schema.XmlSchema = Nothing
                dsSchema.Write(s1)
                Dim schemas As Global.System.Collections.IEnumerator = xs.Schemas(dsSchema.TargetNamespace).GetEnumerator
                Do While schemas.MoveNext
                    schema = CType(schemas.Current,Global.System.Xml.Schema.XmlSchema)
                    ' s2 is emptied before each candidate is written into it, so a shorter schema
                    ' never keeps bytes left over from an earlier one.
                    s2.SetLength(0)
                    schema.Write(s2)
                    ' Schemas whose written lengths differ cannot match and are skipped without
                    ' reading them.
                    If (s1.Length = s2.Length) Then
                        s1.Position = 0
                        s2.Position = 0
                        ' This reads one byte from each stream in step and stops at the end of s1
                        ' or at the first pair that differs; reaching the end of s1 is taken as a
                        ' match.
                        Do While ((s1.Position <> s1.Length)  _
                                    AndAlso (s1.ReadByte = s2.ReadByte))
                        Loop
                        If (s1.Position = s1.Length) Then
                            Return type
                        End If
                    End If
                Loop
            Finally
                ' Both streams are closed here, on the early Return as well as when no match is
                ' found.
                If (Not (s1) Is Nothing) Then
                    s1.Close
                End If
                If (Not (s2) Is Nothing) Then
                    s2.Close
                End If
            End Try
        End If
        ' This is reached when the namespace is new to xs or no schema in it matched, so the data
        ' set's schema is added.
        xs.Add(dsSchema)
        Return type
    End Function
End Module
