namespace Callbacks
{
    /// <summary>
    /// The result handed to a ResultHandler.
    /// </summary>
    internal class OperationResult
    {
    }
}
