/*
 * Loads cursors and images that are embedded as manifest resources of the executing assembly. It
 * finds the first one by a match on the end of its name, then reuses the resource prefix it found
 * for every later load. The static cursor and images at the top are loaded during type
 * initialization. The misc images are cut on demand from one strip, MiscImages.png, by the ordinal
 * of their MiscImageItem member, and each cut is cached. ScaleToIcon resizes an image to the
 * device size of a 16-unit icon.
 */
using System;
using System.Collections.Generic;
using System.Drawing;
using System.IO;
using System.Reflection;
using System.Windows.Forms;

namespace C1.Win.C1Ribbon
{
	internal static class ImageResources
	{
		/// <summary>
		/// Field initializers run in textual order, so when DragMove.cur is found, this load sets
		/// embededAssemblyLocation and the four image loads below build their names from that
		/// prefix.
		/// </summary>
		internal static readonly Cursor DragMoveCursor = LoadCursor("DragMove.cur");
		internal static readonly Image GroupGlyphImage = LoadImage("GroupGlyph.png");
		internal static readonly Image OtherOptionsImage = LoadImage("OtherOptions.png");
		internal static readonly Image AppMenuArrowImage = LoadImage("AppMenuArrow.png");
		internal static readonly Image AppMenuBackArrowImage = LoadImage("AppMenuBackArrow.png");

		#region misc images

		/// <summary>
		/// Member order is slice order. GetMiscImage passes the member's ordinal as the slice index
		/// and the member count as the slice count, so AddLauncher is slice 0, DefaultImage is 6
		/// and SaveTemplate is 43 of 44. Inserting or reordering members changes which part of
		/// MiscImages.png each property returns.
		/// </summary>
		private enum MiscImageItem
		{
			AddLauncher,
			AddToHotItems,
			AddToQat,
			AutomaticColor,
			CopyAction,
			CutAction,
			DefaultImage,
			DeleteAction,
			FloatieActions,
			FloatieColor,
			FloatieImage,
			FloatieLocalize,
			FloatieMisc,
			FloatieText,
			ItemVisibility,
			LoadTemplate,
			MoreColors,
			PasteAction,
			RemoveFromHotItems,
			RemoveFromQat,
			RemoveLauncher,
			RibbonButton,
			RibbonCheckBox,
			RibbonColorPicker,
			RibbonComboBox,
			RibbonContextualTabGroup,
			RibbonControlHost,
			RibbonDatePicker,
			RibbonGallery,
			RibbonGroup,
			RibbonLabel,
			RibbonMenu,
			RibbonNumericBox,
			RibbonProgressBar,
			RibbonSeparator,
			RibbonSplitButton,
			RibbonTab,
			RibbonTextBox,
			RibbonTimePicker,
			RibbonToggleButton,
			RibbonToggleGroup,
			RibbonToolBar,
			RibbonTrackBar,
			SaveTemplate,
		}
				
		/// <summary>
		/// Slices already cut, keyed by member; GetMiscImage fills it, and each entry is created
		/// once and returned on every later request.
		/// </summary>
		private static Dictionary<MiscImageItem, Image> miscImages = new Dictionary<MiscImageItem, Image>();

		/// <summary>
		/// Each property below returns the cached slice for its member; the first read of any of
		/// them also loads the strip.
		/// </summary>
		internal static Image AddLauncherImage { get { return GetMiscImage(MiscImageItem.AddLauncher); } }
		internal static Image AddToHotItemsImage { get { return GetMiscImage(MiscImageItem.AddToHotItems); } }
		internal static Image AddToQatImage { get { return GetMiscImage(MiscImageItem.AddToQat); } }
		internal static Image AutomaticColorImage { get { return GetMiscImage(MiscImageItem.AutomaticColor); } }
		internal static Image CopyActionImage { get { return GetMiscImage(MiscImageItem.CopyAction); } }
		internal static Image CutActionImage { get { return GetMiscImage(MiscImageItem.CutAction); } }
		internal static Image DefaultItemImage { get { return GetMiscImage(MiscImageItem.DefaultImage); } }
		internal static Image DeleteActionImage { get { return GetMiscImage(MiscImageItem.DeleteAction); } }
		internal static Image FloatieActionsImage { get { return GetMiscImage(MiscImageItem.FloatieActions); } }
		internal static Image FloatieColorImage { get { return GetMiscImage(MiscImageItem.FloatieColor); } }
		internal static Image FloatieImageImage { get { return GetMiscImage(MiscImageItem.FloatieImage); } }
		internal static Image FloatieLocalizeImage { get { return GetMiscImage(MiscImageItem.FloatieLocalize); } }
		internal static Image FloatieMiscImage { get { return GetMiscImage(MiscImageItem.FloatieMisc); } }
		internal static Image FloatieTextImage { get { return GetMiscImage(MiscImageItem.FloatieText); } }
		internal static Image ItemVisibilityImage { get { return GetMiscImage(MiscImageItem.ItemVisibility); } }
		internal static Image LoadTemplateImage { get { return GetMiscImage(MiscImageItem.LoadTemplate); } }
		internal static Image MoreColorsImage { get { return GetMiscImage(MiscImageItem.MoreColors); } }
		internal static Image PasteActionImage { get { return GetMiscImage(MiscImageItem.PasteAction); } }
		internal static Image RemoveFromHotItemsImage { get { return GetMiscImage(MiscImageItem.RemoveFromHotItems); } }
		internal static Image RemoveFromQatImage { get { return GetMiscImage(MiscImageItem.RemoveFromQat); } }
		internal static Image RemoveLauncherImage { get { return GetMiscImage(MiscImageItem.RemoveLauncher); } }
		internal static Image RibbonButtonImage { get { return GetMiscImage(MiscImageItem.RibbonButton); } }
		internal static Image RibbonCheckBoxImage { get { return GetMiscImage(MiscImageItem.RibbonCheckBox); } }
		internal static Image RibbonColorPickerImage { get { return GetMiscImage(MiscImageItem.RibbonColorPicker); } }
		internal static Image RibbonComboBoxImage { get { return GetMiscImage(MiscImageItem.RibbonComboBox); } }
		internal static Image RibbonContextualTabGroupImage { get { return GetMiscImage(MiscImageItem.RibbonContextualTabGroup); } }
		internal static Image RibbonControlHostImage { get { return GetMiscImage(MiscImageItem.RibbonControlHost); } }
		internal static Image RibbonDatePickerImage { get { return GetMiscImage(MiscImageItem.RibbonDatePicker); } }
		internal static Image RibbonGalleryImage { get { return GetMiscImage(MiscImageItem.RibbonGallery); } }
		internal static Image RibbonGroupImage { get { return GetMiscImage(MiscImageItem.RibbonGroup); } }
		internal static Image RibbonLabelImage { get { return GetMiscImage(MiscImageItem.RibbonLabel); } }
		internal static Image RibbonMenuImage { get { return GetMiscImage(MiscImageItem.RibbonMenu); } }
		internal static Image RibbonNumericBoxImage { get { return GetMiscImage(MiscImageItem.RibbonNumericBox); } }
		internal static Image RibbonProgressBarImage { get { return GetMiscImage(MiscImageItem.RibbonProgressBar); } }
		internal static Image RibbonSeparatorImage { get { return GetMiscImage(MiscImageItem.RibbonSeparator); } }
		internal static Image RibbonSplitButtonImage { get { return GetMiscImage(MiscImageItem.RibbonSplitButton); } }
		internal static Image RibbonTabImage { get { return GetMiscImage(MiscImageItem.RibbonTab); } }
		internal static Image RibbonTextBoxImage { get { return GetMiscImage(MiscImageItem.RibbonTextBox); } }
		internal static Image RibbonTimePickerImage { get { return GetMiscImage(MiscImageItem.RibbonTimePicker); } }
		internal static Image RibbonToggleButtonImage { get { return GetMiscImage(MiscImageItem.RibbonToggleButton); } }
		internal static Image RibbonToggleGroupImage { get { return GetMiscImage(MiscImageItem.RibbonToggleGroup); } }
		internal static Image RibbonToolBarImage { get { return GetMiscImage(MiscImageItem.RibbonToolBar); } }
		internal static Image RibbonTrackBarImage { get { return GetMiscImage(MiscImageItem.RibbonTrackBar); } }
		internal static Image SaveTemplateImage { get { return GetMiscImage(MiscImageItem.SaveTemplate); } }

		#endregion

		#region --methods

		#region public

		#region cursorast

		/// <summary>
		/// Loads a cursor of given name
		/// </summary>
		/// <param name="name">name of cursor to load</param>
		/// <returns>requested cursor</returns>
		internal static Cursor LoadCursor(string name)
		{
			return new Cursor(GetStream(name));
		}

		#endregion

		#region image ast

		/// <summary>
		/// Loads an image of given name
		/// </summary>
		/// <param name="name">name of image</param>
		/// <returns>requested image</returns>
		internal static Image LoadImage(string name)
		{
			// The stream is left open, because Image.FromStream requires its stream to stay open
			// for the lifetime of the image.
			return Image.FromStream(GetStream(name));
		}

		/// <summary>
		/// Returns null for null, and the same instance when the image is already iconSize square.
		/// Otherwise it returns a new Bitmap of exactly iconSize by iconSize, so a non-square
		/// source is stretched: 32x16 becomes 16x16 when iconSize is 16. The source is not disposed
		/// and remains the caller's.
		/// </summary>
		internal static Image ScaleToIcon(Image source)
		{
			int iconSize = DpiHelper.ToDevice(16);
			if (source != null)
			{
				if (source.Width != iconSize || source.Height != iconSize)
				{
					source = new Bitmap(source, new Size(iconSize, iconSize));
				}
			}
			return source;
		}

		#endregion

		#endregion

		#region private

		/// <summary>
		/// On a cache miss, the strip is loaded once and the enum names are counted; sourceImg
		/// stays non-null afterwards, so later misses only slice it. Then slice (int)item of
		/// numOfItems is cut and cached.
		/// </summary>
		private static Image GetMiscImage(MiscImageItem item)
		{
			Image image;
			if (!miscImages.TryGetValue(item, out image))
			{
				if (sourceImg == null)
				{
					sourceImg = LoadImage("MiscImages.png");
					numOfItems = System.Enum.GetNames(typeof(MiscImageItem)).Length;					
				}

				image = DpiHelper.GetHorizontalSlice(sourceImg, (int)item, numOfItems);

				// Add throws on an existing key; TryGetValue has just reported this key absent.
				miscImages.Add(item, image);
			}
			return image;
		}

		/// <summary>
		/// Takes a resource stream from the currently executing assembly.
		/// </summary>
		/// <param name="name">name of the resource</param>
		/// <returns>stream for the resource with provided name</returns>
		private static Stream GetStream(string name)
		{
			// Until a resource has been found, this searches all resource names. After that it
			// builds the exact name as prefix plus name: a prefix of A.B.Resources. with
			// GroupGlyph.png gives A.B.Resources.GroupGlyph.png. Later resources must therefore
			// sit under the same prefix as the first one found.
			Assembly assembly = Assembly.GetExecutingAssembly();
			if (embededAssemblyLocation == null)
				return FindStreamInAssembly(assembly, name);
			return assembly.GetManifestResourceStream(embededAssemblyLocation + name);
		}

		/// <summary>
		/// Takes the first resource whose name ends with a dot plus name, ignoring case; the dot
		/// keeps GroupGlyph.png from matching XGroupGlyph.png. With no match it returns null and
		/// leaves the prefix unset, so the next GetStream searches again.
		/// </summary>
		private static Stream FindStreamInAssembly(Assembly assembly, string name)
		{
			name = "." + name;
			var resourceNames = assembly.GetManifestResourceNames();
			Stream stream = null;
			for (int i = 0; i < resourceNames.Length; i++)
			{
				string res = resourceNames[i];
				if (res.EndsWith(name, StringComparison.OrdinalIgnoreCase))
				{
					// name now starts with the dot, so the +1 keeps that dot at the end of the
					// prefix. For A.B.Resources.DragMove.cur (26 characters) and .DragMove.cur
					// (13), the prefix is the first 14 characters, A.B.Resources.
					embededAssemblyLocation = res.Substring(0, res.Length - name.Length + 1);
					stream = assembly.GetManifestResourceStream(res);
					break;
				}
			}
			return stream;
		}

		#endregion

		#endregion

		/// <summary>
		/// Resource-name prefix ending in a dot, null until FindStreamInAssembly first matches. It
		/// has no initializer, so type initialization does not reset it after the loads above set
		/// it.
		/// </summary>
		private static string embededAssemblyLocation;

		private static Image sourceImg;
		private static int numOfItems;
	}
}
