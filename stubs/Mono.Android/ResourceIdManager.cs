// Stand-in for Android.Runtime.ResourceIdManager of Xamarin's Mono.Android. On a device it brings the
// generated Resource ids up to date with those of the libraries that the app loads; here no Android
// runtime runs and no library id table exists, so there is nothing for it to update.
namespace Android.Runtime
{
	public static class ResourceIdManager
	{
		public static void UpdateIdValues()
		{
		}
	}
}
