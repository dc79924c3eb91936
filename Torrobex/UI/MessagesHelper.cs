using System;
using System.Collections.Generic;
using Android.App;
using Com.Elretia.Typeface;
using Torrobex.Communication;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using Acr.UserDialogs;

namespace Torrobex.UI;

/// <summary>
/// Wraps Acr.UserDialogs and the bottom sheet so screens get yes/no, OK, cancel and text results
/// through events rather than callbacks. Subscribers must be attached before a dialog is shown, and
/// since events persist on the instance, one helper reused for several dialogs fires every handler
/// still attached.
/// </summary>
internal class MessagesHelper
{
    internal delegate void MessageClickEvent();

    internal delegate void MessageTextEvent(string Text);

    internal event MessageClickEvent OnNo;
    internal event MessageClickEvent OnOk;
    internal event MessageClickEvent OnYes;
    internal event MessageClickEvent OnCancel;
    internal event MessageTextEvent OnNewText;

    /// <summary>
    /// Resolved once in the constructor from the current theme; a later theme change is not picked
    /// up by an existing helper.
    /// </summary>
    private readonly int? dialogStyleId;
    /// <summary>
    /// Holds the prefilled prompt text so an unchanged answer can be told apart from an edit.
    /// </summary>
    private string oldInputText = string.Empty;

    internal MessagesHelper()
    {
        var themes = new ThemeHelper();
        dialogStyleId = themes.GetDialogTheme();
    }

    /// <summary>
    /// Title and message are set only when non-blank, so an empty string leaves the sheet without a
    /// header rather than showing an empty line.
    /// </summary>
    private void ShowActionSheet(Activity activity, List<SheetItem> items, string text = "", string title = "")
    {
        var config = new SheetConfig
        {
            Options = items,
            Cancel = GlobalResources.Cancel
        };
        if (!string.IsNullOrWhiteSpace(title))
            config.Title = title;
        if (!string.IsNullOrWhiteSpace(text))
            config.Message = text;

        var style = new BottomSheet(activity);
        style.ShowActionSheet(activity, config);
    }

    /// <summary>
    /// The trailing number on each item is passed to SheetItem alongside the icon; items appear in
    /// list order.
    /// </summary>
    internal void CreateFriendsTabSubMenu(Activity activity, Action statusAction)
    {
        var items = new List<SheetItem>
        {
            new(GlobalResources.State, statusAction, GoogleMaterial.Icon.GmdEdit, 18)
        };
        ShowActionSheet(activity, items);
    }

    internal void CreateChatsTabSubMenu(Activity activity, Action statusAction, Action newGroupAction,
        Action newBroadcastAction)
    {
        var items = new List<SheetItem>
        {
            new(GlobalResources.State, statusAction, GoogleMaterial.Icon.GmdEdit, 18),
            new(MenuResources.NewGroup, newGroupAction, GoogleMaterial.Icon.GmdGroup, 24),
            new(MenuResources.NewBroadcast, newBroadcastAction, FontAwesome.Icon.FawBroadcastTower, 24)
        };
        ShowActionSheet(activity, items);
    }

    internal void CreateAttachmentSubMenu(Activity activity, Action fileAction, Action videoAction, Action photoAction,
        Action galleryAction, Action locationAction)
    {
        var items = new List<SheetItem>
        {
            new(MenuResources.File, fileAction, FontAwesome.Icon.FawFile, 21),
            new(MenuResources.RecordVideo, videoAction, GoogleMaterial.Icon.GmdVideocam, 19),
            new(MenuResources.RecordPicture, photoAction, GoogleMaterial.Icon.GmdPhotoCamera, 21),
            new(MenuResources.Gallery, galleryAction, GoogleMaterial.Icon.GmdPhotoLibrary, 21),
            new(MenuResources.Location, locationAction, GoogleMaterial.Icon.GmdMyLocation, 21)
        };
        ShowActionSheet(activity, items);
    }

    internal void CreateGalleryMenu(Activity activity, Action imageAction, Action videoAction, Action audioAction)
    {
        var items = new List<SheetItem>
        {
            new(MenuResources.Images, imageAction, GoogleMaterial.Icon.GmdImage, 21),
            new(MenuResources.Videos, videoAction, GoogleMaterial.Icon.GmdLocalMovies, 19),
            new(MenuResources.Audio, audioAction, GoogleMaterial.Icon.GmdLibraryMusic, 21)
        };
        ShowActionSheet(activity, items);
    }

    internal void CreateCutMenu(Activity activity, Action cameraAction, Action galleryAction)
    {
        var items = new List<SheetItem>
        {
            new(MenuResources.Camera, cameraAction, GoogleMaterial.Icon.GmdPhotoCamera, 21),
            new(MenuResources.Gallery, galleryAction, GoogleMaterial.Icon.GmdPhotoLibrary, 21)
        };
        ShowActionSheet(activity, items);
    }


    internal void CreateFriendMenu(Activity activity, Action editNameAction)
    {
        var items = new List<SheetItem>
        {
            new(MenuResources.EditName, editNameAction, GoogleMaterial.Icon.GmdEdit, 18)
        };
        ShowActionSheet(activity, items);
    }

    /// <summary>
    /// Raised for the single button of ShowMessage dialogs.
    /// </summary>
    private void OkAction()
    {
        OnOk?.Invoke();
    }

    /// <summary>
    /// OK maps to OnYes and the cancel button to OnNo; only one of the two fires per dialog.
    /// </summary>
    private void ConfirmAction(bool confirmed)
    {
        if (confirmed)
            OnYes?.Invoke();
        else
            OnNo?.Invoke();
    }

    /// <summary>
    /// Cancel raises OnCancel only. On OK, OnNewText fires only when the text differs from what was
    /// prefilled, so saving "Anna" unchanged raises no event at all.
    /// </summary>
    private void InputAction(PromptResult input)
    {
        if (!input.Ok)
            OnCancel?.Invoke();
        else
        {
            var value = input.Text;
            if (value != oldInputText)
                OnNewText?.Invoke(value);
        }

        // Reset after every result so the next prompt compares against its own starting text.
        oldInputText = string.Empty;
    }

    /// <summary>
    /// Records the starting text before showing the prompt; InputAction depends on this order.
    /// </summary>
    private void ShowTextInput(string text, string title, bool password = false)
    {
        oldInputText = text;
        UserDialogs.Instance.Prompt(new PromptConfig
        {
            Text = text,
            Title = title,
            OnAction = InputAction,
            OkText = GlobalResources.Save,
            AndroidStyleId = dialogStyleId,
            CancelText = GlobalResources.Cancel,
            InputType = password ? InputType.Password : InputType.Default
        });
    }

    /// <summary>
    /// Blank button captions fall back to the localized Yes and No.
    /// </summary>
    internal void ShowYesNoDialog(string question, string yesButton = "", string noButton = "", string title = "")
    {
        UserDialogs.Instance.Confirm(new ConfirmConfig
        {
            Title = title,
            Message = question,
            OnAction = ConfirmAction,
            AndroidStyleId = dialogStyleId,
            OkText = string.IsNullOrWhiteSpace(yesButton) ? GlobalResources.Yes : yesButton,
            CancelText = string.IsNullOrWhiteSpace(noButton) ? GlobalResources.No : noButton
        });
    }

    /// <summary>
    /// OkText is only overridden when a caption is given, keeping the library's default otherwise.
    /// </summary>
    internal void ShowMessage(string message, string title = "", string buttonText = "")
    {
        var config = new AlertConfig
        {
            Title = title,
            Message = message,
            OnAction = OkAction,
            AndroidStyleId = dialogStyleId
        };
        if (!string.IsNullOrWhiteSpace(buttonText))
            config.OkText = buttonText;
        UserDialogs.Instance.Alert(config);
    }

    /// <summary>
    /// AutoShow makes the dialog visible immediately; the caller owns the returned handle and must
    /// hide or dispose it.
    /// </summary>
    internal IProgressDialog ShowProgress(string message)
    {
        return UserDialogs.Instance.Progress(
            new ProgressDialogConfig { Title = message, AutoShow = true });
    }

    internal void AskForward(string name)
    {
        ShowYesNoDialog(string.Format(ChatResources.ForwardTo, name));
    }

    internal void AskDeleteChat(string names)
    {
        ShowYesNoDialog(GlobalResources.DeleteChat + "\r\n\r\n" + names);
    }

    internal void AskDeleteFriend(string names)
    {
        ShowYesNoDialog(GlobalResources.DeleteFriend + "\r\n\r\n" + names);
    }

    internal void AskDeleteMessages(int count)
    {
        ShowYesNoDialog(string.Format(GlobalResources.DeleteMessages, count));
    }

    internal void AskDeletePosts(int count)
    {
        // A count of exactly one uses the singular text without formatting; any other count,
        // including zero, uses the plural format.
        ShowYesNoDialog(count == 1
            ? GlobalResources.DeletePost
            : string.Format(GlobalResources.DeletePosts, count));
    }

    internal void AskDeleteDesktop()
    {
        ShowYesNoDialog(GlobalResources.DeleteDesktop);
    }

    internal void AskDeleteCompleteAccount()
    {
        ShowYesNoDialog(GlobalResources.DeleteCompleteAccount, GlobalResources.DeleteComplete,
            GlobalResources.KeepDatas);
    }

    internal void AskMarkAllAsReaded()
    {
        ShowYesNoDialog(GlobalResources.MarkAllAsReaded);
    }

    internal void AskDeleteLogs()
    {
        ShowYesNoDialog(GlobalResources.DeleteLogs);
    }

    internal void AskRefreshAfterDeviceChanged(bool isNetworkConnected)
    {
        // The connect hint is appended only when offline.
        ShowYesNoDialog(GlobalResources.DeviceChanged + (isNetworkConnected
            ? string.Empty
            : "\r\n\r\n" + GlobalResources.PleaseConnect));
    }

    internal void AskChangeOnlineState()
    {
        ShowYesNoDialog(GlobalResources.ChangeOnlineState1 + "\r\n\r\n" + GlobalResources.ChangeOnlineState2);
    }

    internal void AskLoginAnonymous()
    {
        ShowYesNoDialog(ProfilesResources.AttentionBackup, ProfilesResources.Next, GlobalResources.Cancel);
    }

    internal void AskDeleteGroup()
    {
        ShowYesNoDialog(ProfilesResources.DeleteGroup);
    }

    internal void AskRemoveFromGroup()
    {
        ShowYesNoDialog(ProfilesResources.RemoveFromGroup);
    }

    internal void AskShareOtherMessages()
    {
        ShowYesNoDialog(ChatResources.NotAllMessagesCanShared);
    }

    internal void ShowFormatedMessage(string message)
    {
        ShowMessage(message);
    }

    internal void ShowDoubleOptIn()
    {
        ShowMessage(string.Format(GlobalResources.DoubleOptIn, PlatformHelper.AppName));
    }

    internal void ShowMessageCannotShared()
    {
        ShowMessage(ChatResources.MessageCannotShare);
    }

    internal void ShowMediumNotExists()
    {
        ShowMessage(GlobalResources.MediumNotExists);
    }

    internal void ShowNoMapsAppInstalled()
    {
        ShowMessage(GlobalResources.NoMapsApp);
    }

    internal void ShowNoCameraAppInstalled()
    {
        ShowMessage(GlobalResources.NoCameraApp);
    }

    internal void ShowAuthUser(string current)
    {
        ShowMessage(string.Format(GlobalResources.AuthThisUser, current));
    }

    internal void ShowAnonymouseCode(string code)
    {
        ShowMessage(string.Format(GlobalResources.TheCodeIs, code));
    }

    internal void ShowDisableAdBlocker()
    {
        ShowMessage(string.Format(GlobalResources.DisableAdblocker, PlatformHelper.AppName));
    }

    internal void ShowInviteSended()
    {
        ShowMessage(ProfilesResources.InviteSended);
    }

    internal void ShowInviteSaved()
    {
        ShowMessage(ProfilesResources.InviteSaved);
    }

    /// <summary>
    /// Toasts need no theme or instance state, so these helpers are static.
    /// </summary>
    internal static void ShowMessagesDeleted(int count)
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(string.Format(ChatResources.MessagesDeleted, count))
                { Duration = TimeSpan.FromSeconds(2) });
    }

    internal static void ShowNoAnswer()
    {
        UserDialogs.Instance.Toast(new ToastConfig(GlobalResources.NoAnswer) { Duration = TimeSpan.FromSeconds(2) });
    }

    internal static void ShowFeedbackSent()
    {
        UserDialogs.Instance.Toast(new ToastConfig(ProfilesResources.FeedbackSent)
            { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ShowSaved()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.Saved)
                { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ShowHoldDownToRecord()
    {
        UserDialogs.Instance.Toast(new ToastConfig(ChatResources.HoldDownToRecord)
            { Duration = TimeSpan.FromSeconds(2) });
    }

    internal void ShowMessageNotExisting()
    {
        ShowMessage(ChatResources.MessageNotExisting);
    }

    internal void ShowMessageRecordError()
    {
        ShowMessage(ChatResources.ErrorRecordingAudio);
    }

    internal void AskInviteExists()
    {
        ShowYesNoDialog(ProfilesResources.InviteExists);
    }

    internal void ShowCommingSoon()
    {
        ShowMessage(GlobalResources.CommingSoon);
    }

    /// <summary>
    /// Shown at the top, presumably so the on-screen keyboard of the search field does not cover
    /// it.
    /// </summary>
    internal static void ShowSearchMinimum()
    {
        UserDialogs.Instance.Toast(new ToastConfig(GlobalResources.SearchMinimum)
        {
            Position = ToastPosition.Top,
            Duration = TimeSpan.FromSeconds(4)
        });
    }

    internal void ShowGoogleNotInstalled()
    {
        ShowMessage(GlobalResources.GoogleNotInstalled);
    }

    internal void ShowManufacturerSettingsNotNeeded()
    {
        ShowMessage(GlobalResources.ManufacturerSettingsNotNeeded);
    }

    internal void ShowFailedInvite()
    {
        ShowMessage(ProfilesResources.FailedInvite);
    }

    internal void ShowGDPRMustOnline()
    {
        ShowMessage(GlobalResources.GDPRMustOnline);
    }

    internal void ShowNotInTheEU()
    {
        ShowMessage(GlobalResources.NotInTheEU);
    }

    internal void ShowNoNetwork()
    {
        ShowMessage(GlobalResources.NoNetwork);
    }

    internal void ShowDemoModeOn()
    {
        ShowMessage(GlobalResources.ShowDemoModeOn + "\r\n\r\n" + GlobalResources.PleaseRestart);
    }

    internal void ShowDemoModeOff()
    {
        ShowMessage(GlobalResources.ShowDemoModeOff + "\r\n\r\n" + GlobalResources.PleaseRestart);
    }

    internal void ShowEnterPassword()
    {
        ShowTextInput(string.Empty, GlobalResources.EnterPassword, true);
    }

    internal void ShowEditName(string text)
    {
        ShowTextInput(text, MenuResources.EditName);
    }

    internal void ShowEditProfileName(string text)
    {
        ShowTextInput(text, PreferencesResources.Profilename);
    }

    internal void ShowNoUpdateAvailable()
    {
        ShowMessage(GlobalResources.NoUpdateAvailable);
    }

    public void ShowErrorMessage(string error)
    {
        ShowMessage(error, GlobalResources.Error);
    }

    internal void ShowAlreadyFriends()
    {
        ShowMessage(ProfilesResources.AlreadyFriends);
    }

    internal void ShowNews(string news)
    {
        ShowMessage(news, GlobalResources.News);
    }

    /// <summary>
    /// Duration is in whole seconds; default 4.
    /// </summary>
    internal static void ShowMessageToast(string message, int duration = 4)
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(message) { Duration = TimeSpan.FromSeconds(duration) });
    }

    internal static void ToastAuthFailed()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.AuthFailed)
                { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastMaxImagesToSend()
    {
        UserDialogs.Instance.Toast(new ToastConfig(
                string.Format(ChatResources.MaxImagesToSend, ConvConsts.MAXCHATIMAGESTOSEND))
            { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastPostError()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.PostError) { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastSendSuccess()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.SendSuccess) { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastNoInvites()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.NoInvites) { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastCopied()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(GlobalResources.Copied) { Duration = TimeSpan.FromSeconds(4) });
    }

    internal static void ToastAlreadyFriends()
    {
        UserDialogs.Instance.Toast(
            new ToastConfig(ProfilesResources.AlreadyFriends) { Duration = TimeSpan.FromSeconds(4) });
    }
}
