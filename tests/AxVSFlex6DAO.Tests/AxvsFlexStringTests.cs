using System.Windows.Forms;
using AxVSFlex6DAO;
using Xunit;

// No ActiveX control can be attached here (Mono has no COM), as in a host that failed to create one.
// The exceptions are compared by Mono's ToString, "kind:name".
public class AxvsFlexStringTests
{
    [Fact]
    public void Text_falls_back_to_the_base_value_while_no_control_is_attached()
    {
        var flexString = new AxvsFlexString();
        flexString.Text = "abc";
        Assert.Equal("abc", flexString.Text);
    }

    [Fact]
    public void Members_throw_InvalidActiveXStateException_with_their_own_name_and_kind()
    {
        var flexString = new AxvsFlexString();
        var get = Assert.Throws<AxHost.InvalidActiveXStateException>(() => flexString.Pattern);
        var set = Assert.Throws<AxHost.InvalidActiveXStateException>(() => flexString.CaseSensitive = true);
        var call = Assert.Throws<AxHost.InvalidActiveXStateException>(() => flexString.get_MatchStart());
        Assert.Equal(new[] { "PropertyGet:Pattern", "PropertySet:CaseSensitive", "Invoke:get_MatchStart" },
            new[] { get.ToString(), set.ToString(), call.ToString() });
    }
}
