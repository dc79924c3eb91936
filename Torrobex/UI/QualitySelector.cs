/*
 * Shows a dialog of quality choices as radio buttons and reports the chosen level as an integer
 * through OnValueChanged. Each public method builds its own list of buttons, whose view ids double
 * as the quality levels, and passes it to ShowDialog. ShowDialog places the buttons in a radio
 * group inside an alert dialog. Checking any button closes the dialog and raises the event with
 * that button's id; Cancel closes the dialog without raising anything.
 */
using System;
using System.Collections.Generic;

using Android.App;
using Android.Content;
using Android.Views;
using Android.Widget;

using AlertDialog = AndroidX.AppCompat.App.AlertDialog;

using Torrobex.Common;
using Torrobex.Resources.Strings;
using static Android.Widget.RadioGroup;


namespace Torrobex.UI
{
    internal class QualitySelector
    {
        /// <summary>
        /// Kept so that both the checked-change handler and the cancel button can dismiss the
        /// dialog built in ShowDialog.
        /// </summary>
        private AlertDialog dialog;

        internal delegate void ValueChangedEvent(int Value);
        internal event ValueChangedEvent OnValueChanged;


        private void RGCheckedChange(object sender, CheckedChangeEventArgs e)
        {
            dialog.Dismiss();
            // CheckedId is the button's Id, so picking the medium entry raises 1 and picking low
            // raises 0.
            OnValueChanged?.Invoke(Convert.ToInt32(e.CheckedId));
        }

        private void ShowDialog(Activity Activity, List<RadioButton> Values)
        {
            ThemeHelper Theme = new();
            ImageFileUIHelper Helper = new(Activity);

            RadioGroup RG = new(Activity);
            RG.CheckedChange += RGCheckedChange;

            foreach (RadioButton RB in Values)
            {
                RG.AddView(RB);
            }

            // Sixteen dp converted to pixels, applied to the left and top of the group only.
            int padding = Helper.DPToPixel(16);
            AlertDialog.Builder builder = new AlertDialog.Builder(Activity, Theme.GetDialogTheme())
                .SetTitle(GlobalResources.Quality)
                .SetNegativeButton(GlobalResources.Cancel, (o, d) =>
                {
                    dialog.Dismiss();
                });
            builder.SetView(RG, padding, padding, 0, 0);
            dialog = builder.Show();
        }

        internal void ShowVideoQualitySelector(Activity Activity)
        {
            // One layout-params object is shared by every button except the last, giving each a
            // bottom margin of 16; the last button has no margin.
            RadioGroup.LayoutParams LP = new(ViewGroup.LayoutParams.WrapContent, ViewGroup.LayoutParams.WrapContent);
            LP.SetMargins(0, 0, 0, 16);

            List<RadioButton> Values = new()
            {
                new RadioButton(Activity) { Text = GlobalResources.QualityHigh, Id = 2, LayoutParameters = LP },
                new RadioButton(Activity) { Text = GlobalResources.QualityMedium, Id = 1, LayoutParameters = LP },
                new RadioButton(Activity) { Text = GlobalResources.QualityLow, Id = 0 }
            };

            ShowDialog(Activity, Values);
        }

        internal void ShowPhotoQualitySelector(Activity Activity)
        {
            RadioGroup.LayoutParams LP = new(ViewGroup.LayoutParams.WrapContent, ViewGroup.LayoutParams.WrapContent);
            LP.SetMargins(0, 0, 0, 16);

            List<RadioButton> Values = new()
            {
                new RadioButton(Activity) { Text = GlobalResources.QualityFull, Id = 3, LayoutParameters = LP },
                new RadioButton(Activity) { Text = GlobalResources.QualityHigh, Id = 2, LayoutParameters = LP },
                new RadioButton(Activity) { Text = GlobalResources.QualityMedium, Id = 1, LayoutParameters = LP },
                new RadioButton(Activity) { Text = GlobalResources.QualityLow, Id = 0 }
            };

            ShowDialog(Activity, Values);
        }
    }
}
