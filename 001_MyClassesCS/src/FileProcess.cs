/*
 * Reports whether a file exists, with one variant throwing on a null or blank name instead.
 */
using System; using System.IO;
namespace MyClassesCS
{
  public class FileProcess
  {
    public bool FileExists(string FileName)
    {
      return File.Exists(FileName);
    }
    public bool FileExistsWithException(string FileName)
    {
      // Names of only whitespace count as blank too.
      if(FileName == null || FileName.Trim().Length == 0) 
      {
        throw new ArgumentNullException("FileName");
      }
      return File.Exists(FileName);
    }
  }
}
