/*
 * Carries a license validation outcome to event handlers, either the license, context and
 * validation record or just the context, together with a handled flag that can be changed after
 * construction.
 */
using System;
using DeployLX.Licensing.v3;

namespace LicenseValidation
{
    #region Event Arguments

    class LicenseValidatedEventArgs : EventArgs
    {
        private SecureLicense secureLicense;
        private ValidationContext context;
        private ValidationRecord validationRecord;
        /// <summary>
        /// Starts false and changes only through SetHandled, so a handler can mark the event
        /// handled for later GetHandled calls.
        /// </summary>
        private bool handled;

        public LicenseValidatedEventArgs(SecureLicense license, ValidationContext context, ValidationRecord record)
        {
            this.context = context;
            this.secureLicense = license;
            this.validationRecord = record;
        }

        /// <summary>
        /// License and ValidationRecord stay null with this constructor.
        /// </summary>
        public LicenseValidatedEventArgs(ValidationContext context)
        {
            this.context = context;
        }

        public SecureLicense License { get { return secureLicense; } }
        public ValidationContext Context { get { return context; } }
        public ValidationRecord ValidationRecord { get { return validationRecord; } }

        public bool GetHandled()
        {
            return handled;
        }

        public void SetHandled(bool value)
        {
            handled = value;
        }
    }

    #endregion

}
