using System;
using System.Collections.Generic;
using System.Drawing;
using System.Drawing.Imaging;
using System.IO;
using Nordevio.Library.Document;
namespace Nordevio.Library.Logos
{
	/// <summary>
	/// Factory for creating logos from files.
	/// </summary>
	public abstract class LogoFactory
	{
		/// <summary>
		/// Each logo file name is LogoKey.ToString() followed by this extension.
		/// </summary>
		protected static readonly String EXT = ".png";

		/// <summary>
		/// Cache for Logo files.
		/// </summary>
		private Dictionary<string, WeakReference> cache;

		/// <summary>
		/// Constructor.
		/// </summary>
		protected LogoFactory()
		{	cache = new Dictionary<string, WeakReference>();
		}

		/// <summary>
		/// Returns Logo bitmap.
		/// </summary>
		/// <param name="logoKey">Type, color and rotation of the logo.</param>
		/// <returns>Logo for the specified parameters.</returns>
		/// <exception cref="MissingLogoException">When no logo exists for specified combination of parameters, or when logo could not be created.</exception>
		protected abstract Bitmap GetBitmap(LogoKey logoKey);

		/// <summary>
		/// Gets logo for the specified parameters.
		/// Logos are cached. If this method is called twice with the same parameters the same instance of Logo instance is returned.
		/// </summary>
		/// <param name="key">Type, color and rotation of the logo.</param>
		/// <returns>Logo for the specified parameters.</returns>
		/// <exception cref="MissingLogoException">When no logo exists for specified combination of parameters, or when logo could not be created.</exception>
		public Logo GetLogo(LogoKey key)
		{
			// Only PAY and INVOICE have logos. Every other type is rejected before the cache or
			// the disk is touched.
			if(key.LogoType != NordevioType.PAY &&
				key.LogoType != NordevioType.INVOICE)
			{	throw new MissingLogoException(String.Format("Specified by square type ({0}) does not have a logo. ", key.LogoType));
			};
			// The cache holds weak references, so an entry can outlive its Logo once the logo is
			// collected.
			WeakReference cachedLogo;
			// The cache is keyed by the key's string form, so two keys that print alike share a
			// cache slot.
			cache.TryGetValue(key.ToString(), out cachedLogo);
			// Target becomes null after collection, which makes the code reload the bitmap below.
			Logo logo = cachedLogo == null ? null : (Logo) cachedLogo.Target;
			// The same instance is returned only while it is still alive.
			if(logo != null)
				return logo;
			// Any failure other than a NordevioException, for example a missing file, is wrapped
			// as MissingLogoException.
			try
			{	Bitmap bitmap = GetBitmap(key);
				// A null from GetBitmap is turned into MissingLogoException.
				if(bitmap == null)
					throw new MissingLogoException("Missing logo image: " + key);
				// Framed logos ignore Rotation, and only the unframed logo receives it.
				if(key.UseFrame)
					logo = new FrameLogo(bitmap);
				else
					logo = new NoFrameLogo(bitmap, key.Rotation);
			}
			catch(NordevioException be)
			{	throw be;
			}
			catch(Exception e)
			{	throw new MissingLogoException("Cannot create logo image: " + key, e);
			};
			// A failed load throws before this line, so failures are never cached and the next
			// call retries.
			cache[key.ToString()] = new WeakReference(logo); // cache with weak reference
			// A Dictionary is not synchronised, so concurrent calls on one factory need outside
			// locking.
			return logo;
		}
	}

	/// <summary>
	/// Factory for logo creating used for logos in PNG format stored in one directory.
	/// </summary>
	public class DirectoryLogoFactory : LogoFactory
	{
		/// <summary>
		/// Directory where logos are stored.
		/// </summary>
		private DirectoryInfo directory;

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="directory">Directory where logos are stored.</param>
		public DirectoryLogoFactory(DirectoryInfo directory)
		{
			// This goes through the setter so that the trailing separator rule is applied.
			Directory = directory;
		}

		/// <summary>
		/// Gets or sets Directory where logos are stored.
		/// </summary>
		public DirectoryInfo Directory
		{
			// The returned path always ends with a directory separator.
			get
			{	return directory;
			}
			// A null value throws NullReferenceException when FullName is read.
			set
			{	directory = value;
				// File names are built by plain concatenation, so the path must end with a
				// separator (this system's own, so that the logo files are found off Windows too).
				if(!directory.FullName.EndsWith(Path.DirectorySeparatorChar.ToString()))
					directory = new DirectoryInfo(directory.FullName + Path.DirectorySeparatorChar);
			}
		}

		/// <summary>
		/// Returns Logo bitmap.
		/// </summary>
		/// <param name="key">Type, color and rotation of the logo.</param>
		/// <returns>Logo for the specified parameters.</returns>
		/// <exception cref="MissingLogoException">When no logo exists for specified combination of parameters, or when logo could not be created.</exception>
		protected override Bitmap GetBitmap(LogoKey key)
		{
			// The file is named after LogoKey.ToString() plus ".png". The Bitmap constructor
			// throws if the file is missing or cannot be read.
			return new Bitmap(Directory.FullName + key + EXT);
		}
	}

	/// <summary>
	/// Logo of by square that can be applied to existing QR-code.
	/// </summary>
	public abstract class Logo
	{
		/// <summary>
		/// Logo bitmap.
		/// </summary>
		protected Bitmap logo;

		/// <summary>
		/// Applies logo to existing QR-code image.
		/// </summary>
		/// <param name="qrImage">QR-code to which to apply the logo.</param>
		/// <param name="color">Color of the logo.</param>
		/// <returns>Bitmap of QR-code with logo.</returns>
		public abstract Bitmap Wrap(Image qrImage, Color color);

		/// <summary>
		/// Constructor.
		/// </summary>
		/// <param name="logo">Logo bitmap.</param>
		protected Logo(Bitmap logo)
		{
			// The bitmap is stored without copying, so callers share it with this logo.
			this.logo = logo;
		}
	}
}
