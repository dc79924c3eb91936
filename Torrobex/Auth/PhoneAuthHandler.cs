/*
 * Runs a two-step phone-number sign-in and reports each outcome through the update callback passed
 * to the constructor. VerifyPhoneNumber stores the raw and formatted numbers. Outside refresh mode
 * it then checks whether an account already exists for the encrypted number; if none does, it asks
 * the client to send a verification code. VerifyPhoneNumberWithCode checks the entered code
 * against the stored raw number, so it must run after VerifyPhoneNumber. GetUserInfo builds the
 * user record from the same stored numbers.
 */
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.Shared;
using Torrobex.UI;

using System;

using Acr.UserDialogs;



namespace Torrobex.Auth
{
    internal class PhoneAuthHandler
    {
        /// <summary>
        /// When true, the existing-account lookup is skipped, so a code is sent even for a number
        /// that is already registered.
        /// </summary>
        internal bool RefreshMode { get; private set; }

        private string phoneNumber;
        private string formattedNumber;
        private readonly AuthHandlerFunctions handlerFunctions;
        private readonly Action<AuthInputMode, string> updateAction;


        internal PhoneAuthHandler(Action<AuthInputMode, string> updateAction, bool refreshMode)
        {
            RefreshMode = refreshMode;
            this.updateAction = updateAction;
            handlerFunctions = new();
        }


        internal UserInfo GetUserInfo(string name)
        {
            // Falls back to the raw number when no usable formatted form was stored, so an empty
            // or whitespace-only formatted number yields the raw one.
            string formatNumber = string.IsNullOrWhiteSpace(formattedNumber) ? phoneNumber : formattedNumber;

            return handlerFunctions.GetUserInfo(name, formatNumber, phoneNumber, AuthProviders.Phone);
        }

        internal async void VerifyPhoneNumber(string phoneNumber, string formattedNumber)
        {
            this.phoneNumber = phoneNumber;
            this.formattedNumber = formattedNumber;

            bool exists = false;

            if (!RefreshMode)
            {
                string cryptedId = Crypt.EncryptStringId(this.phoneNumber);
                // The account id is built from the phone provider and the encrypted raw number,
                // never from the formatted one.
                exists = await AccountsDb.AccountExists(Crypt.CreateUserId(AuthProviders.Phone, cryptedId));
            }

            if (exists)
            {
                // An existing account returns the flow to Initialized with a message, and no code
                // is sent.
                updateAction?.Invoke(AuthInputMode.Initialized, ProfilesResources.AccountExists);
            }
            else
            {
                bool sendResult = false;
                MessagesHelper msg = new();
                using (IProgressDialog progress = msg.ShowProgress(ProfilesResources.SendPhoneVerification))
                {
                    sendResult = await Globals.Client.GenerateVerificationCode(this.phoneNumber, AuthMode.Phone);
                    progress.Hide();
                }

                if (sendResult)
                {
                    updateAction?.Invoke(AuthInputMode.CodeSent, string.Empty);
                }
                else
                {
                    // A failed send keeps the user on the number-entry step and shows an error
                    // text.
                    updateAction?.Invoke(AuthInputMode.Initialized, ProfilesResources.SendPhoneFailed);
                }
            }
        }

        internal async void VerifyPhoneNumberWithCode(string code)
        {
            // A blank code is ignored and no callback fires.
            if (!string.IsNullOrWhiteSpace(code))
            {
                bool verify = false;
                MessagesHelper msg = new();
                using (IProgressDialog progress = msg.ShowProgress(ProfilesResources.VerifyAuth))
                {
                    verify = await Globals.Client.VerifyCode(phoneNumber, code);
                    progress.Hide();
                }

                if (verify)
                {
                    updateAction?.Invoke(AuthInputMode.VerifySuccess, string.Empty);
                }
                else
                {
                    // A wrong code stays in CodeSent, so the user can retry without a new code
                    // being sent.
                    updateAction?.Invoke(AuthInputMode.CodeSent, ProfilesResources.VerificationFailed);
                }
            }
        }
    }
}
