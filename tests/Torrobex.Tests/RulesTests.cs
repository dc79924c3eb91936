using Torrobex.Shared;
using Xunit;

namespace Torrobex.Tests
{
    /// <summary>
    /// The rules the jobs rest on: a message that can't be read.
    /// </summary>
    public class RulesTests
    {
        [Fact]
        public void UnreadableMessageShowsAsError()
        {
            Assert.Equal("Error", ConversationHelper.GetMessage("not json").Text);
        }
    }
}
