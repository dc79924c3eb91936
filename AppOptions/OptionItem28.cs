using System.Drawing.Imaging;

namespace App.Options
{
    [F.b]
    public class OptionItem28 : F.BooleanOptionBase
    {
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.з();


        public virtual string Description => string.Empty;
    }
}
