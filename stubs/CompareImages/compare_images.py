# Stand-in for the image comparison script that the program runs as `python C:\Backoffice\compare_images.py <image>
# <folder> [barcodes]` (Search By Image, from the main window's object detection button; the inventory catalogue's
# Match). It compares the image with each picture in the folder and its subfolders and prints one "picture,similarity"
# line a picture, most similar first, the similarity from 0 to 1 (both reduced to 16x16 colour pixels: 1 less their
# mean difference). The picture is named by its path; with the catalogue's comma-joined barcodes, only the pictures of
# those barcodes (<barcode>.jpg, as the start's image download names them) are compared, named by their barcode.
import os
import sys

try:
    from PIL import Image
except ImportError:  # a python of its own (pyenv, venv) ahead of the system's, which has Debian's python3-pil
    if sys.executable == "/usr/bin/python3":
        raise
    os.execv("/usr/bin/python3", ["/usr/bin/python3"] + sys.argv)


def pictures(folder):
    """The folder's files; Mono writes a Windows path (C:\\Backoffice\\Images\\...) as a file name in the working
    folder, or with MONO_IOMAP in the folders C:/Backoffice/Images: those are the folder's files too."""
    found = [os.path.join(root, f) for d in {folder, folder.replace("\\", "/")} for root, _, files in os.walk(d) for f in files]
    if "\\" in folder and os.sep == "/":
        found += [f for f in os.listdir(".") if f.startswith(folder.rstrip("\\") + "\\")]
    return found


def pixels(path):
    return Image.open(path).convert("RGB").resize((16, 16)).tobytes()


image, barcodes = pixels(sys.argv[1]), set(filter(None, sys.argv[3].split(","))) if len(sys.argv) > 3 else None
matches = []
for path in pictures(sys.argv[2]):
    name = os.path.splitext(path.replace("\\", "/").rsplit("/", 1)[-1])[0]
    if barcodes is not None and name not in barcodes:
        continue
    try:
        other = pixels(path)
    except OSError:  # not a picture
        continue
    matches.append((1 - sum(abs(a - b) for a, b in zip(image, other)) / (255 * len(image)), path if barcodes is None else name))
for similarity, name in sorted(matches, reverse=True):
    print(f"{name},{similarity:.4f}")
