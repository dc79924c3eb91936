using System.Drawing.Imaging;

namespace App.Options
{
    public class OptionItem22 : F.BooleanOptionBase
    {
        /// <summary>
        /// Name is evaluated anew on each read; nothing is stored here.
        /// </summary>
        public virtual string Name => js.н();


        public virtual string Description => string.Empty;
    }
}
