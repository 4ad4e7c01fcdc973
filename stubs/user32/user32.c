/* Stand-in for the three functions of Windows' user32.dll that talroZa declares
   (modLockWindowUpdate, modRTF_Net). Mono loads this libuser32.so from beside talroZa.dll.
   GetDesktopWindow and LockWindowUpdate stand in for the display; SendMessageA hands the edit
   messages to User32Stub.Messages.Send, which asks the RichTextBox that the handle names. */
#define _GNU_SOURCE
#include <dlfcn.h>
#include <libgen.h>
#include <stdio.h>
#include <string.h>
#include <mono/jit/jit.h>
#include <mono/metadata/assembly.h>
#include <mono/metadata/debug-helpers.h>

static MonoMethod *send;

int GetDesktopWindow(void)
{
    return 1;
}

int LockWindowUpdate(int hWndLock)
{
    return 1;
}

int SendMessageA(int hwnd, int wMsg, int wParam, int lParam)
{
    if (!send) {
        Dl_info info;
        char here[4096], path[4200];
        dladdr(&send, &info);
        strncpy(here, info.dli_fname, sizeof here - 1);
        here[sizeof here - 1] = 0;
        snprintf(path, sizeof path, "%s/User32Stub.dll", dirname(here));
        MonoAssembly *assembly = mono_domain_assembly_open(mono_domain_get(), path);
        MonoMethodDesc *desc = mono_method_desc_new("User32Stub.Messages:Send(int,int,int,int)", 1);
        send = mono_method_desc_search_in_image(desc, mono_assembly_get_image(assembly));
        mono_method_desc_free(desc);
    }
    void *args[] = { &hwnd, &wMsg, &wParam, &lParam };
    return *(int *)mono_object_unbox(mono_runtime_invoke(send, NULL, args, NULL));
}
