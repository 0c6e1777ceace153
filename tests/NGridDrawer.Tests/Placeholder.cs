using NUnit.Framework;

namespace NGridDrawer.Tests
{
    public class Placeholder
    {
        [Test]
        public void Runs() { Assert.Pass(); }
    }
}
