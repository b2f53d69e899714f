using System;
using System.Linq;
using System.Reflection;
using MatchingGame.Droid;
using Xunit;

public class ResourceTests
{
	// An Android id is 0xPPTTEEEE: package byte 0x7F for the app, one type byte for each kind of resource.
	[Fact]
	public void EachKindHoldsDistinctAppIdsOfOneType()
	{
		new Resource();
		foreach (var kind in new[] { typeof(Resource.Animation), typeof(Resource.Animator), typeof(Resource.Drawable) })
		{
			var ids = kind.GetFields(BindingFlags.Public | BindingFlags.Static).Select(f => (int)f.GetRawConstantValue()).ToList();
			Assert.NotEmpty(ids);
			Assert.Equal(ids.Count, ids.Distinct().Count());
			Assert.All(ids, id => Assert.Equal(0x7F, id >>> 24));
			Assert.Single(ids.Select(id => (id >> 16) & 0xFF).Distinct());
		}
	}
}
