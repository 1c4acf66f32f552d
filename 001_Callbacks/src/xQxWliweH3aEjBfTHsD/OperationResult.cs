namespace xQxWliweH3aEjBfTHsD
{
    /// <summary>
    /// The result handed to a ResultHandler.
    /// </summary>
    internal class OperationResult
    {
    }
}
