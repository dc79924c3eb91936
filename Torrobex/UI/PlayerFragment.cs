/*
 * Dialog that shows a mini PlayerView for one audio file at a fixed height of 300 dp. The internal
 * constructor supplies the file and recorded flag; when the system recreates the fragment through
 * the public constructor these are empty, and OnCreateView restores them and the playback position
 * from saved state, then resumes playback there.
 */
using AndroidX.Fragment.App;

using Android.App;
using Android.OS;
using Android.Widget;
using AndroidX.Core.Content;

using Com.Elretia.Typeface;

using Torrobex.Common;

namespace Torrobex.UI
{
  internal class PlayerFragment : DialogFragment
	{
		private bool recorded;
		private string filename;
		private PlayerView player;

		private const int PLAYERHEIGHT = 300;
    private const string FILESTATE = "FILESTATE";
    private const string RECORDEDSTATE = "RECORDEDSTATE";
    private const string POSITIONSTATE = "POSITIONSTATE";

    /// <summary>
    /// Height is set after base Init because DPToPixel needs ifUIHelper; at density 2, 300 dp
    /// becomes 600 px.
    /// </summary>
    protected override void Init()
    {
      base.Init();

      Height = ifUIHelper.DPToPixel(PLAYERHEIGHT);
    }


    public PlayerFragment()
		{
			Init();
		}

		internal PlayerFragment(string Filename, bool Recorded)
		{
			Init();
			recorded = Recorded;
			filename = Filename;
		}

    public override Android.Views.View OnCreateView(Android.Views.LayoutInflater inflater, Android.Views.ViewGroup container, Bundle savedInstanceState)
		{
			int padding = ifUIHelper.DPToPixel(8);
			bool loadLastPosition = false;
			int startPosition = 0;
			// Restoring happens only when no file name was given, i.e. the fragment was recreated.
			if (savedInstanceState != null && string.IsNullOrWhiteSpace(filename))
			{
				loadLastPosition = true;
        filename = savedInstanceState.GetString(FILESTATE);
        recorded = savedInstanceState.GetBoolean(RECORDEDSTATE);
				startPosition = savedInstanceState.GetInt(POSITIONSTATE);
      }

			player = new PlayerView(Context) { Filename = filename, Mode = PlayerMode.Mini,
				BackImage = recorded ? GoogleMaterial.Icon.GmdMic : GoogleMaterial.Icon.GmdHeadset,
				ForegroundColor = ThemeHelper.IsDarkBack && ThemeHelper.BackTheme != ThemeHelper.BackColors.Modern
				? Android.Resource.Color.White : Android.Resource.Color.Black };
			player.SetPadding(padding, padding, padding, 0);
			// Only a restored dialog starts playing by itself, from the saved position; a new one
			// waits for Play.
			if (loadLastPosition)
			{
				player.StartPlayer(startPosition);
			}
			return player;
		}

		public override void OnDestroy()
		{
			base.OnDestroy();

			// The player is created in OnCreateView, which runs before this.
			player.DisposePlayer();
		}

		public override void OnSaveInstanceState(Bundle outState)
		{
			base.OnSaveInstanceState(outState);

			outState.PutString(FILESTATE, filename);
			outState.PutBoolean(RECORDEDSTATE, recorded);
			// The saved position is in milliseconds, as MediaPlayer reports it.
			outState.PutInt(POSITIONSTATE, player.CurrentPosition);
		}
	}
}
