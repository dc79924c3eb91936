/*
 * Runs email sign-in in two steps. GenerateVerificationCode stores the lower-cased address and
 * asks Globals.Client to send a code, and VerifyCode checks an entered code for that same address.
 * Both report only through the update callback. The first step must set EMail before VerifyCode or
 * GetUserInfo use it. Outside refresh mode, an address whose derived user id already exists is
 * refused.
 */
using Acr.UserDialogs;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Security;
using Torrobex.Shared;
using Torrobex.UI;
using System;
using System.Net.Mail;
using Xamarin.Essentials;

namespace Torrobex.Auth
{
    internal class MailAuthHandler
    {
        private readonly AuthHandlerFunctions handlerFunctions;

        private readonly Action<AuthInputMode, string> updateAction;

        internal string EMail
        {
            get;
            private set;
        }

        internal bool RefreshMode
        {
            get;
            private set;
        }


        internal MailAuthHandler(Action<AuthInputMode, string> updateAction, bool refreshMode)
        {
            this.RefreshMode = refreshMode;
            this.updateAction = updateAction;
            this.handlerFunctions = new AuthHandlerFunctions();
        }

        internal UserInfo GetUserInfo(string name)
        {
            // The address serves as both account name and provider id, so the user id is derived
            // from the encrypted address.
            return this.handlerFunctions.GetUserInfo(name, this.EMail, this.EMail, AuthProviders.Mail);
        }

        /// <summary>
        /// Parses the string with MailAddress. A malformed string throws FormatException and a null
        /// or empty one throws ArgumentException, and both cases return false. Example: a string
        /// without an @ sign is invalid.
        /// </summary>
        internal static bool IsMailValid(string eMail)
        {
            try
            {
                MailAddress m = new MailAddress(eMail);
                return true;
            }
            catch (FormatException)
            {
                return false;
            }
            catch (ArgumentException)
            {
                return false;
            }
        }

        internal async void GenerateVerificationCode(string eMail)
        {
            if (!string.IsNullOrWhiteSpace(eMail))
            {
                // Lower-casing maps differently cased spellings of one address to the same user
                // id.
                EMail = eMail.ToLower();
                bool exists = false;
                // In refresh mode exists stays false, so an existing account can still get a new
                // code.
                if (!this.RefreshMode)
                {
                    exists = await AccountsDb.AccountExists(Crypt.CreateUserId(AuthProviders.Mail, Crypt.EncryptStringId(this.EMail)));
                }
                if (exists)
                {
                    updateAction?.Invoke(AuthInputMode.Initialized, ProfilesResources.AccountExists);
                }
                else
                {
                    MessagesHelper helper = new MessagesHelper();
                    bool sent = false;
                    // The using block disposes the dialog even if the request throws.
                    using (IProgressDialog progress = helper.ShowProgress(ProfilesResources.SendVerificationMail))
                    {
                        sent = await Globals.Client.GenerateVerificationCode(this.EMail, AuthMode.EMail);
                        progress.Hide();
                    }
                    if (sent)
                    {
                        updateAction?.Invoke(AuthInputMode.CodeSent, string.Empty);
                    }
                    else
                    {
                        updateAction?.Invoke(AuthInputMode.Initialized, ProfilesResources.SendMailFailed);
                    }
                }
            }
        }

        /// <summary>
        /// Blank codes are ignored. A failed check returns to CodeSent together with an error text.
        /// </summary>
        internal async void VerifyCode(string code)
        {
            if (!string.IsNullOrWhiteSpace(code))
            {
                bool ok = false;
                MessagesHelper helper = new MessagesHelper();
                using (IProgressDialog progress = helper.ShowProgress(ProfilesResources.VerifyAuth))
                {
                    ok = await Globals.Client.VerifyCode(this.EMail, code);
                    progress.Hide();
                }
                if (ok)
                {
                    updateAction?.Invoke(AuthInputMode.VerifySuccess, string.Empty);
                }
                else
                {
                    updateAction?.Invoke(AuthInputMode.CodeSent, ProfilesResources.VerificationFailed);
                }
            }
        }
    }
}
