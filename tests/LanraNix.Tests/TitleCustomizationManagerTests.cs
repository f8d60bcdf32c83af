using LanraNix.TaxSoftware.Library;
using Xunit;

namespace LanraNix.Tests
{
	public class TitleCustomizationManagerTests
	{
		[Fact]
		public void UnknownExecutableGetsNoProduct()
		{
			// The test host's name holds none of "lslink", "tfp" or "aca".
			var manager = new TitleCustomizationManager();
			Assert.Null(manager.GetSoftwareVersion());
			Assert.Equal(string.Empty, manager.GetTitle());
			Assert.Empty(manager.GetMenuItems());
		}
	}
}
