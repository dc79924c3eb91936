using Android.App;
using Android.Content.PM;
using Android.OS;
using Android.Views;
using Android.Widget;
using AndroidX.Activity;
using AndroidX.AppCompat.View;
using AndroidX.Lifecycle;
using AndroidX.RecyclerView.Widget;
using Torrobex.Communication;
using Torrobex.Data;
using Torrobex.Resources.Strings;
using Torrobex.Shared;
using System;
using System.Collections.Generic;
using System.Threading.Tasks;
using ActionMode = AndroidX.AppCompat.View.ActionMode;

namespace Torrobex.UI;

/// <summary>
/// Screen for the user's own status lines; it sends a synchronize only when something changed here.
/// </summary>
[Activity(Label = "@string/my_name", ScreenOrientation = ScreenOrientation.Portrait)]
internal class StatusActivity : MultiSelectActivity
{
    private bool stateChanged;
    private string currentState;
    private List<UserState> states = new();
    private AndroidX.Emoji.Widget.EmojiEditText edtStatus;

    /// <summary>
    /// The position is read before the await; if the list is reloaded while the update is pending,
    /// states may no longer hold the same entry at that index.
    /// </summary>
    private async void SetCurrentStatus(int position)
    {
        var res = await AccountsDb.UpdateState(Globals.User.Id, states[position].Status);
        // If the update fails, the current status and the sync flag stay as they were.
        if (!res) return;
        stateChanged = true;
        currentState = states[position].Status;
        (Adapter as StatusAdapter).Updates(states, currentState);
    }

    private async void DeleteStates()
    {
        // With nothing selected there is nothing to delete, so no request is made.
        if (Adapter.SelectedCount <= 0) return;
        var res = await AccountsDb.DeleteUserStates((Adapter as StatusAdapter).SelectedStates);
        if (res)
        {
            await RefreshStateList();
            // Action mode is closed only after a successful delete, so the selection stays for
            // another try if it fails.
            ActionMode?.Finish();
        }
    }

    private void SendNewStates()
    {
        // The synchronize is sent only if a status was set or added during this visit.
        if (!stateChanged) return;
        Globals.Client.SendSynchronize(Globals.User.Id, null);
    }

    private async void ShowStateList()
    {
        await RefreshStateList();
    }

    private async Task RefreshStateList()
    {
        (states, currentState) = await AccountsDb.GetUserStates(Globals.User.Id);
        if (states is not null)
        {
            (Adapter as StatusAdapter).Updates(states, currentState);
        }
    }

    public void OnBackSpace() { }

    private async void AddButtonClick(object sender, EventArgs e)
    {
        // Whitespace-only input is ignored and the field keeps its text; trimmed text is what gets
        // stored.
        if (!string.IsNullOrWhiteSpace(edtStatus.Text))
        {
            var setStatus = edtStatus.Text.Trim();
            var res = !string.IsNullOrWhiteSpace(setStatus);

            if (res)
            {
                res = await AccountsDb.InsertNewState(Globals.User.Id, setStatus);
            }

            if (res)
            {
                stateChanged = true;
                await RefreshStateList();
            }

            // The field is cleared after any non-blank attempt, even when the insert fails.
            edtStatus.Text = string.Empty;
        }
    }

    protected override void OnCreate(Bundle savedInstanceState)
    {
        base.OnCreate(savedInstanceState);
        OnBackPressedDispatcher.AddCallback(this, new BackPressed(this));
        SetContentView(Resource.Layout.states);
        Title = GlobalResources.State;
        var toolbar = SetToolBar(true, true, true);
        toolbar.Title = GlobalResources.State;
        var container = FindViewById<LinearLayout>(Resource.Id.container);

        var back = ThemeHelper.BackTheme switch
        {
            ThemeHelper.BackColors.Dark => Resource.Mipmap.main_back_dark,
            ThemeHelper.BackColors.Black => Resource.Mipmap.main_back_black,
            ThemeHelper.BackColors.Modern => Resource.Mipmap.main_back_blue,
            _ => Resource.Mipmap.main_back_light,
        };
        container.SetBackgroundResource(back);
        var btnAdd = FindViewById<AndroidX.AppCompat.Widget.AppCompatButton>(Resource.Id.btnAdd);
        btnAdd.Text = GlobalResources.AddBbutton;
        btnAdd.Click += AddButtonClick;

        edtStatus = FindViewById<AndroidX.Emoji.Widget.EmojiEditText>(Resource.Id.edtInput);
        edtStatus.Hint = GlobalResources.StateInputHint;

        // List and Adapter must both be set before ConfigureTouch, because the touch handlers rely
        // on them.
        List = FindViewById<RecyclerView>(Resource.Id.lstStates);

        var layoutManager = new LinearLayoutManager(this);
        // The adapter starts with the empty list; OnPostCreate loads the real entries.
        Adapter = new StatusAdapter(this, states);
        RecyclerHelper.ConfigureRecycler(List, layoutManager, Adapter, null, false, false);
        ConfigureTouch();
    }

    protected override void OnPostCreate(Bundle savedInstanceState)
    {
        base.OnPostCreate(savedInstanceState);
        ShowStateList();
    }

    public override void OnLongPress(MotionEvent e)
    {
        // The current status cannot be long-pressed into selection, so it can never be chosen for
        // deletion.
        if (Adapter.ItemCount > 0)
        {
            var view = List.FindChildViewUnder(e.GetX(), e.GetY());
            var position = List.GetChildAdapterPosition(view);
            // -1 means no item is under the touch point.
            if (position != -1 && states[position].Status != currentState)
            {
                base.OnLongPress(e);
            }
        }
    }

    public override bool OnSingleTapUp(MotionEvent e)
    {
        var view = List.FindChildViewUnder(e.GetX(), e.GetY());
        actionPosition = List.GetChildAdapterPosition(view);
        // Tapping the current status does nothing; otherwise a tap toggles the selection while
        // action mode is open, or makes that line current when it is not.
        if (actionPosition != -1 && states[actionPosition].Status != currentState)
        {
            if (ActionMode is not null)
            {
                ToggleSelection();
            }
            else
            {
                SetCurrentStatus(actionPosition);
            }
        }

        return true;
    }

    public override bool OnActionItemClicked(ActionMode mode, IMenuItem item)
    {
        switch (item.ItemId)
        {
            case Resource.Id.action_delete:
                DeleteStates();
                return true;
            default:
                return false;
        }
    }

    public override bool OnOptionsItemSelected(IMenuItem item)
    {
        switch (item.ItemId)
        {
            // Android.Resource.Id.Home: the up button syncs the same way as back.
            case 16908332:
                SendNewStates();
                Finish();
                return true;
            default:
                return base.OnOptionsItemSelected(item);
        }
    }

    class BackPressed : OnBackPressedCallback
    {
        private readonly StatusActivity activity;

        public BackPressed(StatusActivity activity) : base(true)
        {
            this.activity = activity;
        }

        public override void HandleOnBackPressed()
        {
            activity.SendNewStates();
            activity.Finish();
        }
    }
}
