namespace Torrobex.Shared
{
    /// <summary>
    /// Raised when the visible set of posts has changed and screens should refresh.
    /// </summary>
    interface IPostListner
    {
        void OnPostsChanged();
    }
}
