/*
 * xUnit tests for FileProcess. xUnit builds a new instance for each test, so each test gets its
 * own real temp file and a random missing path. Dispose then deletes that temp file. FileExists
 * must return false for null or empty names, while FileExistsWithException must throw for blank
 * names and otherwise answer the same way.
 */
using System; using System.IO; using Xunit;
namespace MyClassesCS.Tests
{
  public class FileProcessTests : IDisposable
  {
    private readonly FileProcess fp = new FileProcess();
    /// <summary>
    /// GetTempFileName creates an empty file on disk, so this path really exists.
    /// </summary>
    private readonly string existing = Path.GetTempFileName();
    /// <summary>
    /// A fresh GUID name is relied on not to exist.
    /// </summary>
    private readonly string missing = Path.Combine(Path.GetTempPath(), Guid.NewGuid().ToString("N"));

    public void Dispose()
    {
      File.Delete(existing);
    }

    [Fact]
    public void FileExists_AnswersForExistingMissingAndEmptyNames()
    {
      Assert.True(fp.FileExists(existing));
      Assert.False(fp.FileExists(missing));
      Assert.False(fp.FileExists(null));
      Assert.False(fp.FileExists(""));
    }

    [Theory]
    [InlineData(null)]
    [InlineData("")]
    [InlineData("   ")]
    public void FileExistsWithException_ThrowsForBlankNames(string name)
    {
      ArgumentNullException ex = Assert.Throws<ArgumentNullException>(() => fp.FileExistsWithException(name));
      // Checks the reported parameter name as well as the exception type.
      Assert.Equal("FileName", ex.ParamName);
    }

    [Fact]
    public void FileExistsWithException_AnswersLikeFileExistsOtherwise()
    {
      Assert.True(fp.FileExistsWithException(existing));
      Assert.False(fp.FileExistsWithException(missing));
    }
  }
}
