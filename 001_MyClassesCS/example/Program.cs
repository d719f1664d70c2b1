using System; using MyClassesCS;
namespace MyClassesCS.Example
{
  // Prints, for each path on the command line, what FileExists and FileExistsWithException answer.
  public static class Program
  {
    public static void Main(string[] args)
    {
      FileProcess fp = new FileProcess();
      foreach(string path in args)
      {
        string withException;
        try
        {
          withException = fp.FileExistsWithException(path).ToString();
        }
        catch(ArgumentNullException ex)
        {
          withException = ex.Message;
        }
        Console.WriteLine("\"{0}\": FileExists={1}, FileExistsWithException={2}", path, fp.FileExists(path), withException);
      }
    }
  }
}
