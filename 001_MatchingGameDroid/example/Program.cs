using System;
using MatchingGame.Droid;

// Creating a Resource runs its static constructor, which asks ResourceIdManager to update the ids.
new Resource();
Console.WriteLine($"Drawable.question = 0x{Resource.Drawable.question:X8}");
Console.WriteLine($"Drawable._1 = 0x{Resource.Drawable._1:X8}");
Console.WriteLine($"Animation.EnterFromLeft = 0x{Resource.Animation.EnterFromLeft:X8}");
