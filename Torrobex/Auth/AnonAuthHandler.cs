/*
 * Handles anonymous sign-in, where a user is known only by a generated id and a password. In
 * refresh mode the caller first passes an existing id to AskForPassword, and CreateOrVerifyAccount
 * then checks that id and the entered password against AccountsDb. Otherwise CreateOrVerifyAccount
 * makes up a new id. Results reach the caller only through the update callback, and GetUserInfo
 * afterwards builds the profile from the stored id and password.
 */
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Torrobex.UI;
using System;
using Xamarin.Essentials;

namespace Torrobex.Auth
{
    internal class AnonAuthHandler
    {
        private string id;
        private string password;
        private readonly AuthHandlerFunctions handlerFunctions;
        private readonly Action<AuthInputMode, string> updateAction;

        internal bool RefreshMode
        {
            get;
            private set;
        }

        internal AnonAuthHandler(Action<AuthInputMode, string> updateAction, bool refreshMode)
        {
            this.RefreshMode = refreshMode;
            this.updateAction = updateAction;
            this.handlerFunctions = new AuthHandlerFunctions();
        }

        /// <summary>
        /// This is async void, so it returns to the caller before the check finishes. In refresh
        /// mode the password is kept only when AccountIsValid succeeds. In new mode the id is a
        /// GUID written as 32 hex digits without hyphens.
        /// </summary>
        internal async void CreateOrVerifyAccount(string password)
        {
            bool doOk = true;
            if (RefreshMode)
            {
                doOk = await AccountsDb.AccountIsValid(this.id, password);
                if (doOk)
                    this.password = password;
            }
            else
            {
                this.password = password;
                this.id = Guid.NewGuid().ToString("N");
            }

            if (doOk)
                updateAction?.Invoke(AuthInputMode.VerifySuccess, string.Empty);
            else
                updateAction?.Invoke(AuthInputMode.CodeSent, ProfilesResources.VerificationPasswordFailed);
        }

        internal UserInfo GetUserInfo(string name)
        {
            UserInfo user = this.handlerFunctions.GetUserInfo(name, Torrobex.Communication.AuthProviders.Anonymous.ToString(), this.id, AuthProviders.Anonymous);
            user.AccessToken = this.password;
            return user;
        }

        internal void AskForPassword(string id)
        {
            // Blank ids are ignored and no callback is raised.
            if (!string.IsNullOrWhiteSpace(id))
            {
                this.id = id;
                updateAction?.Invoke(AuthInputMode.CodeSent, string.Empty);
            }
        }
    }
}
