Namespace Global
    ''' <summary>
    ''' Names of the resources that this assembly embeds.
    ''' </summary>
    Friend Module ResourceNames
        ''' <summary>
        ''' The base name of the embedded resource at index: its manifest resource name less ".resources".
        ''' </summary>
        Friend Function BaseName(index As Integer) As String
            Dim name As String = GetType(ResourceNames).Assembly.GetManifestResourceNames()(index)
            Return name.Substring(0, name.Length - ".resources".Length)
        End Function
    End Module
End Namespace
