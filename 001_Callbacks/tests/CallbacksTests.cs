/*
 * Checks with xUnit facts that the delegate types pass their arguments through unchanged, and that
 * the two event-argument classes keep what their constructors or setters give them. Each test
 * builds its own objects, so the tests share no state and can run in any order. Assert.Same checks
 * for the very same instance, not an equal copy.
 */
using System.ComponentModel;
using Callbacks;
using ChangeTracking;
using CollectionEvents;
using DeployLX.Licensing.v3;
using LicenseValidation;
using Xunit;

namespace Callbacks.Tests
{
    public class CallbacksTests
    {
        [Fact]
        public void ResultHandlerPassesTheResultOn()
        {
            OperationResult received = null;
            // The lambda captures the local variable, so calling the handler is what fills in
            // received.
            ResultHandler handler = result => received = result;
            OperationResult sent = new OperationResult();
            handler(sent);
            Assert.Same(sent, received);
        }

        [Fact]
        public void MonitorChangedHandlerReceivesSenderActionAndElement()
        {
            object sender = new object(), element = new object(), receivedSender = null;
            CollectionChangedArgs received = null;
            // Both parameters are captured, so the asserts below can tell whether the sender and
            // the args each arrived.
            MonitorChangedHandler handler = (s, e) => { receivedSender = s; received = e; };
            handler(sender, new CollectionChangedArgs(CollectionChangeAction.Remove, element));
            Assert.Same(sender, receivedSender);
            Assert.Equal(CollectionChangeAction.Remove, received.GetAction());
            Assert.Same(element, received.GetElement());
        }

        [Fact]
        public void CollectionChangedArgsKeepsOrLeavesActionAndElement()
        {
            object element = new object();
            CollectionChangedArgs full = new CollectionChangedArgs(CollectionChangeAction.Add, element);
            Assert.Equal(CollectionChangeAction.Add, full.GetAction());
            Assert.Same(element, full.GetElement());

            CollectionChangedArgs empty = new CollectionChangedArgs();
            Assert.Null(empty.GetElement());
            // The parameterless constructor leaves the action at the enum's default.
            // CollectionChangeAction has no member with value 0 (Add is 1), so the check casts to
            // int.
            Assert.Equal(0, (int)empty.GetAction());
            empty.SetAction(CollectionChangeAction.Refresh);
            empty.SetElement(element);
            Assert.Equal(CollectionChangeAction.Refresh, empty.GetAction());
            Assert.Same(element, empty.GetElement());
        }

        [Fact]
        public void LicenseValidatedEventArgsKeepsWhatItWasGiven()
        {
            SecureLicense license = new SecureLicense();
            ValidationContext context = new ValidationContext();
            ValidationRecord record = new ValidationRecord();
            LicenseValidatedEventArgs full = new LicenseValidatedEventArgs(license, context, record);
            Assert.Same(license, full.License);
            Assert.Same(context, full.Context);
            Assert.Same(record, full.ValidationRecord);

            // The single-argument constructor sets only Context, so License and ValidationRecord
            // stay null.
            LicenseValidatedEventArgs partial = new LicenseValidatedEventArgs(context);
            Assert.Same(context, partial.Context);
            Assert.Null(partial.License);
            Assert.Null(partial.ValidationRecord);
        }

        [Fact]
        public void HandledIsFalseUntilSet()
        {
            LicenseValidatedEventArgs args = new LicenseValidatedEventArgs(new ValidationContext());
            // Handled starts out false, and only SetHandled changes it.
            Assert.False(args.GetHandled());
            args.SetHandled(true);
            Assert.True(args.GetHandled());
        }
    }
}
