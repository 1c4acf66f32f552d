namespace Callbacks
{
    /// <summary>
    /// Callback signature; handlers receive one OperationResult and return nothing.
    /// </summary>
    internal delegate void ResultHandler(xQxWliweH3aEjBfTHsD.OperationResult result);
}
