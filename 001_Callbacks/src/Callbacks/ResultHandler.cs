/*
 * Declares a callback type that receives an OperationResult when invoked.
 */
namespace Callbacks
{
    internal delegate void ResultHandler(OperationResult result);
}
