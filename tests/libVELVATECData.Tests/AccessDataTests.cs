/*
 * Checks that a blank connection string throws a DataException whose message starts with -00011.
 */
using System.Data;
using libVELVATECData;
using Xunit;

public class AccessDataTests
{
    [Fact]
    public void BlankConnectionStringGives00011()
    {
        DataException ex = Assert.Throws<DataException>(() => new clsAccessData(""));
        Assert.StartsWith("-00011", ex.Message);
    }
}
