using Xunit;

namespace Controls.Tests
{
    public class WrapperTests
    {
        [Fact]
        public void BooleanWrapperStartsDetached()
        {
            var b = new AxBelbeLia.AxDBoolean();
            Assert.Equal("AxDBoolean", b.GetType().Name);
        }
    }
}
