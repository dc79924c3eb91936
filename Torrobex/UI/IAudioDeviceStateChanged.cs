using Android.Media;

namespace Torrobex.UI
{
    /// <summary>
    /// Raised when the active audio output device changes.
    /// </summary>
    internal interface IAudioDeviceStateChanged
    {
        void AudioDeviceStateChanged();
    }
}
