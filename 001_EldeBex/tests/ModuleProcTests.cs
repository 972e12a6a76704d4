/*
 * Checks that ModuleProc.ThatsNull returns an empty string for null, DBNull or a failing ToString,
 * and the text otherwise.
 */
using System;
using EldeBex.LpSpeInfo2024;
using Xunit;

public class ModuleProcTests
{
	/// <summary>
	/// Its ToString always throws, so the test can show that the exception becomes an empty string.
	/// </summary>
	class Throws { public override string ToString() => throw new InvalidOperationException(); }

	[Fact]
	public void ThatsNullGivesTextOrEmpty()
	{
		Assert.Equal("", ModuleProc.ThatsNull(null));
		Assert.Equal("", ModuleProc.ThatsNull(DBNull.Value));
		Assert.Equal("12", ModuleProc.ThatsNull(12));
		Assert.Equal("", ModuleProc.ThatsNull(new Throws()));
	}
}
