''' <summary>
''' Checks that LocalizedStrings always returns one shared ResourceManager that can load the
''' invariant resource set, and that its Culture property returns the culture assigned to it.
''' </summary>
Public Class LocalizedStringsTests
    <Fact>
    Public Sub ResourceManagerFindsTheEmbeddedResourcesOnce()
        Dim manager = Resources2.LocalizedStrings.ResourceManager
        Assert.NotNull(manager.GetResourceSet(CultureInfo.InvariantCulture, True, False))
        Assert.Same(manager, Resources2.LocalizedStrings.ResourceManager)
    End Sub

    <Fact>
    Public Sub CultureGivesBackWhatWasSet()
        Dim culture = CultureInfo.GetCultureInfo("fr-FR")
        Resources2.LocalizedStrings.Culture = culture
        Try
            Assert.Same(culture, Resources2.LocalizedStrings.Culture)
        Finally
            ' Culture is shared static state, so resetting it in Finally keeps fr-FR from leaking
            ' into other tests even when the assertion fails.
            Resources2.LocalizedStrings.Culture = Nothing
        End Try
    End Sub
End Class
